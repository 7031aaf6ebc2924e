' Resizes and crops bitmaps with GDI+, each method drawing the source into a new bitmap that it
' returns, after disposing the Graphics it drew with.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class Photo

    Public Function ResizePhoto(isourcePhoto As Bitmap, newSize As Size) As Bitmap

        Dim newPhoto As Bitmap
        Dim gImage As Graphics

        newPhoto = New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        gImage = Graphics.FromImage(newPhoto)
        ' Fixing 96 dpi means the result does not keep the source's resolution.
        newPhoto.SetResolution(96, 96)
        gImage.InterpolationMode = InterpolationMode.HighQualityBicubic
        ' Drawing into the full rectangle at the origin stretches the source to exactly newSize,
        ' without keeping its aspect ratio.
        gImage.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        gImage.Dispose()

        Return newPhoto

    End Function

    Public Function CropPhoto(inputPhoto As Bitmap, cropShape As Rectangle) As Bitmap

        Dim myImage As Bitmap = New Bitmap(cropShape.Width, cropShape.Height, Imaging.PixelFormat.Format24bppRgb)

        Dim g As Graphics = Graphics.FromImage(myImage)
        ' The source rectangle cropShape maps onto the new bitmap's origin, so a crop of (10, 20,
        ' 100, 50) yields a 100×50 image of source pixels x 10–109, y 20–69.
        g.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)
        g.Dispose()

        Return myImage

    End Function
End Class
