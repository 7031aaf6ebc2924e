Imports System.io
Imports System.Drawing.Imaging

Module modPhotos
    ''' <summary>
    ''' resizeImage overwrites fName and iSourceImage on every call, and the single Photo held in
    ''' newImage performs every resize.
    ''' </summary>
    Dim fName As String
    Dim iSourceImage As Drawing.Bitmap
    Dim newImage As New Photo

    ''' <summary>
    ''' Shows the chosen picture zoomed in the swatch box, then writes a copy of it to destFolder
    ''' &amp; destFileName at most 240 pixels wide. Any exception goes to GeneralError and is not
    ''' rethrown, so the caller gets no sign of failure.
    ''' </summary>
    Friend Sub OpenPhoto(ByVal destFolder As String, ByVal destFileName As String, sFileName As String)
        Dim x As Integer = 0
        Dim y As Integer = 0
        Try
            frmLayoutDetails.picSwatch.Load(IO.Path.GetFullPath(sFileName))
            frmLayoutDetails.picSwatch.SizeMode = PictureBoxSizeMode.Zoom
            'test of resize original photo here
            Dim testImage As Bitmap
            testImage = New Bitmap(IO.Path.GetFullPath(sFileName))
            ' Wider images shrink to a width of 240 with the height scaled by the same ratio. For
            ' example, 480 by 360 gives 360 * (240 / 480) = 180, so 240 by 180. The Double result
            ' is rounded when stored in the Integer y.
            If testImage.Width > 240 Then
                x = 240
                y = testImage.Height * (240 / testImage.Width)
                Call resizeImage(sFileName, destFolder, destFileName, x, y)
            Else
                x = testImage.Width
                y = testImage.Height
                Call resizeImage(sFileName, destFolder, destFileName, x, y)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes nothing when destFolder does not exist or the target name has an unlisted extension.
    ''' The output format is chosen from the target name, not from the source file.
    ''' </summary>
    Private Sub resizeImage(sourceFileName As String, destFolder As String, destFileName As String, x As Integer, y As Integer)
        Try
            If Directory.Exists(destFolder) = True Then
                ' The two parts are joined with no separator, so destFolder must already end in a
                ' path separator.
                fName = destFolder & destFileName
                iSourceImage = Image.FromFile(IO.Path.GetFullPath(sourceFileName))
                ' JPEG names match only in all-lowercase or all-uppercase, while .gif, .bmp and
                ' .png must be lowercase. A name such as photo.Png matches no branch.
                If fName.EndsWith(".jpg") = True Or fName.EndsWith(".jpeg") = True Or fName.EndsWith(".JPG") = True Or fName.EndsWith(".JPEG") = True Then
                    ' Skips the save when FileInUse returns True, leaving any existing file
                    ' unchanged.
                    If FileInUse(fName) = False Then
                        newImage.ResizePhoto(iSourceImage, New Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Jpeg)
                    End If
                ElseIf fName.EndsWith(".gif") = True Then
                    If FileInUse(fName) = False Then
                        newImage.ResizePhoto(iSourceImage, New Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Gif)
                    End If
                ElseIf fName.EndsWith(".bmp") = True Then
                    If FileInUse(fName) = False Then
                        newImage.ResizePhoto(iSourceImage, New Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Bmp)
                    End If
                ElseIf fName.EndsWith(".png") = True Then
                    If FileInUse(fName) = False Then
                        newImage.ResizePhoto(iSourceImage, New Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Png)
                    End If
                End If

            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the whole file at path sImage as bytes in column sField of the Layouts row for the
    ''' current layout. sField is placed into the SQL text as is, so it must be an existing column
    ''' name.
    ''' </summary>
    Public Sub SaveImageToDB(ByVal sField As String, ByVal sImage As String)
        Try
            Dim strSql As String = "UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName"
            Dim cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsChartsData)
            Dim cmd As New SqlServerCe.SqlCeCommand(strSql, cn)
            cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sImage)
            ' A Nothing layout name is sent as an empty string.
            cmd.Parameters.AddWithValue("@LayoutName", If(modYCStructures.udtLayout.LayoutName, String.Empty))
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As SqlServerCe.SqlCeException
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads SwatchImage for the current layout and shows it zoomed in the swatch box. It is the
    ''' counterpart of SaveImageToDB when that is called with "SwatchImage" as the field.
    ''' </summary>
    Public Sub LoadImageFromDB()
        Try
            Dim strSql As String = "SELECT SwatchImage FROM Layouts WHERE LayoutName = @LayoutName"
            Dim cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsChartsData)
            Dim cmd As New SqlServerCe.SqlCeCommand(strSql, cn)
            cmd.Parameters.AddWithValue("@LayoutName", If(modYCStructures.udtLayout.LayoutName, String.Empty))
            ' Return bytes from database
            cn.Open()
            Dim result As Byte() = cmd.ExecuteScalar
            cn.Close()
            ' Load bytes as image
            Using ms As New MemoryStream(result)
                frmLayoutDetails.picSwatch.Image = Image.FromStream(ms)
                frmLayoutDetails.picSwatch.SizeMode = PictureBoxSizeMode.Zoom
            End Using
        Catch ex As SqlServerCe.SqlCeException
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
