Public Class Photo
    ' manipulates layout swatch and flat/stack drawing photos

    Public Function ResizePhoto(ByVal isourcePhoto As Bitmap, ByVal newSize As Size) As Bitmap
        ' Description: resizes given photo to given dimensions
        ' Parameters: source photo, target size
        ' Returns   : resized photo

        Dim resizedPhoto As New Bitmap(CType(isourcePhoto, Image), newSize.Width, newSize.Height)
        Dim canva As Graphics = Graphics.FromImage(resizedPhoto)

        ' This sets the resolution of the resized bitmap.
        resizedPhoto.SetResolution(96.0F, 96.0F)
        canva.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        canva.DrawImage(CType(isourcePhoto, Image), 0, 0, newSize.Width, newSize.Height)
        canva.Dispose()

        Return resizedPhoto

    End Function

    Public Function CropPhoto(ByVal inputPhoto As Bitmap, ByVal cropShape As Rectangle) As Bitmap
        ' Description: creates cropped photo for given dimensions
        ' Parameters: source photo, target dimensions
        ' Returns   : cropped photo

        Dim croppedPhoto As New Bitmap(cropShape.Width, cropShape.Height, Imaging.PixelFormat.Format24bppRgb)

        Dim canva As Graphics

        canva = Graphics.FromImage(croppedPhoto)
        ' For example, cropShape (10, 20, 100, 50) copies source pixels x 10–109, y 20–69 into a
        ' 100×50 result.
        canva.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)
        canva.Dispose()

        Return croppedPhoto
    End Function

End Class
