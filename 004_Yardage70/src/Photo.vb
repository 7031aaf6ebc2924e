Imports System.Drawing.Drawing2D

Public Class Photo
    Public Function ResizePhoto(ByVal isourcePhoto As Bitmap, ByVal newSize As Size) As Bitmap
        Dim outputPhoto As New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        Dim photoGraph As Graphics = Graphics.FromImage(outputPhoto)
        outputPhoto.SetResolution(96, 96)
        photoGraph.InterpolationMode = InterpolationMode.HighQualityBicubic
        photoGraph.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        photoGraph.Dispose()
        Return outputPhoto
    End Function

    Public Function CropPhoto(ByVal inputPhoto As Bitmap, ByVal cropShape As Rectangle) As Bitmap
        ' Take a section of a bitmap and create a new bitmap with it.
        Dim bm As New Bitmap(cropShape.Width, cropShape.Height, Imaging.PixelFormat.Format24bppRgb)
        Dim gr_bm As Graphics = Graphics.FromImage(bm)

        ' Draw the desired area of the original into the new Bitmap.
        gr_bm.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)
        gr_bm.Dispose()
        Return bm
    End Function
End Class
