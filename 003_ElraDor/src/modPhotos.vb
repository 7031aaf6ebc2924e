' Moves photos between files, picture boxes and SQL Server Compact tables. OpenPhoto and
' OpenMeasPhoto show a chosen image in a picPhoto or picMeasPhoto box and pass its size to
' resizeImage, which writes a copy at most 240 pixels wide into a destination folder. The Save,
' Delete and Load routines copy such a file's bytes into a named image column, set that column to
' NULL, or read it back into a box. Rows are picked from module-wide state: gsFirstName and
' gsLastName for Charts, udtStyle.StyleName with giGarmentType for StylePhotos, and
' udtLayout.LayoutName for Layouts, while sField names the column in the SQL text.
Imports System.Data.SqlServerCe
Imports System.Drawing.Imaging
Imports System.IO

Module modPhotos
    ''' <summary>
    ''' fName and iSourceImage are overwritten by every resizeImage call, and the one Photo instance
    ''' in newImage is reused for all resizes.
    ''' </summary>
    Private fName As String
    Private iSourceImage As Drawing.Bitmap
    Private newImage As New Photo
    ''' <summary>
    ''' senderTag indexes picPhoto. The box is filled first, then the file is opened as a Bitmap
    ''' only to read its size, and resizeImage opens it once more. destFolder must end with a path
    ''' separator, because resizeImage joins it to destFileName by plain concatenation. Any
    ''' exception goes to GeneralError, so callers are not told whether a copy was written.
    ''' </summary>
    Friend Sub OpenPhoto(ByVal senderTag As Integer, ByVal destFolder As String, ByVal destFileName As String, ByVal sFileName As String)
        Dim iNewWidth As Integer = 0
        Dim iNewHeight As Integer = 0

        Try
            picPhoto(senderTag).Load(IO.Path.GetFullPath(sFileName))
            picPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            'Create a Bitmap from the Picture
            Dim theBitmap As New Drawing.Bitmap(IO.Path.GetFullPath(sFileName))

            ' Only images wider than 240 pixels are scaled, and the height keeps the same ratio.
            ' The / operator gives a Double that is rounded on assignment to Integer: 480x360
            ' gives 0.5 and a height of 180, and 500x333 gives 0.48 * 333 = 159.84, stored as 160.
            If theBitmap.Width > 240 Then
                iNewWidth = 240
                iNewHeight = theBitmap.Height * (240 / theBitmap.Width)
                resizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)
            Else
                ' Narrower images keep their size but still go through resizeImage, so a copy is
                ' always attempted.
                iNewWidth = theBitmap.Width
                iNewHeight = theBitmap.Height
                resizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)
            End If

        Catch e As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, e)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as OpenPhoto, but the image is shown in picMeasPhoto(senderTag).
    ''' </summary>
    Friend Sub OpenMeasPhoto(ByVal senderTag As Integer, ByVal destFolder As String, ByVal destFileName As String, ByVal sFileName As String)
        Dim iNewWidth As Integer = 0
        Dim iNewHeight As Integer = 0

        Try
            picMeasPhoto(CInt(senderTag)).Load(IO.Path.GetFullPath(sFileName))
            picMeasPhoto(CInt(senderTag)).SizeMode = PictureBoxSizeMode.Zoom

            'Create a Bitmap from the Picture
            Dim theBitmap As New Drawing.Bitmap(IO.Path.GetFullPath(sFileName))

            ' Same 240-pixel width cap as OpenPhoto, so 1000x750 becomes 240x180.
            If theBitmap.Width > 240 Then
                iNewWidth = 240
                iNewHeight = theBitmap.Height * (240 / theBitmap.Width)
                resizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)
            Else
                iNewWidth = theBitmap.Width
                iNewHeight = theBitmap.Height
                resizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)
            End If

        Catch e As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, e)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a scaled copy of sourceFileName to destFolder &amp; destFileName, choosing the format
    ''' from the destination extension. Nothing is written and no error is raised when destFolder
    ''' does not exist, when FileInUse reports the target busy, or when no extension branch matches.
    ''' </summary>
    Private Sub resizeImage(ByVal sourceFileName As String, ByVal destFolder As String, ByVal destFileName As String, ByVal x As Integer, ByVal y As Integer)
        Try
            If Directory.Exists(destFolder) Then
                fName = destFolder & destFileName

                iSourceImage = Drawing.Image.FromFile(IO.Path.GetFullPath(sourceFileName))

                ' JPEG names match in lower or upper case, but the gif, bmp and png tests are
                ' lower case only, so a name such as photo.PNG is not saved.
                If fName.EndsWith(".jpg") Or fName.EndsWith(".jpeg") Or fName.EndsWith(".JPG") Or fName.EndsWith(".JPEG") Then
                    If Not FileInUse(fName) Then
                        newImage.ResizePhoto(iSourceImage, New Drawing.Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Jpeg)
                    End If
                ElseIf fName.EndsWith(".gif") Then
                    If Not FileInUse(fName) Then
                        newImage.ResizePhoto(iSourceImage, New Drawing.Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Gif)
                    End If
                ElseIf fName.EndsWith(".bmp") Then
                    If Not FileInUse(fName) Then
                        newImage.ResizePhoto(iSourceImage, New Drawing.Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Bmp)
                    End If
                ElseIf fName.EndsWith(".png") Then
                    If Not FileInUse(fName) Then
                        newImage.ResizePhoto(iSourceImage, New Drawing.Size(x, y)).Save(IO.Path.GetFullPath(fName), ImageFormat.Png)
                    End If
                End If
            End If

        Catch e As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, e)

        End Try
    End Sub
    ''' <summary>
    ''' Reads sImage from Charts\Photos under gsSystemPath and stores its bytes in column sField of
    ''' every Charts row with the current first and last name. A missing file is skipped, and if no
    ''' row matches the update changes nothing. Only SqlCeException is caught, so file read errors
    ''' reach the caller.
    ''' </summary>
    Public Sub SaveMeasImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            Dim sFolder As String = gsSystemPath & "\Charts\Photos\"
            Dim sFiles As String = sFolder & sImage

            If File.Exists(sFiles) Then
                Dim Chartscn As New SqlCeConnection(gsChartsData)

                'save the file
                Dim chartscmd As New SqlCeCommand(("UPDATE Charts SET " & sField & " = @Image1Data WHERE FirstName = @FirstName AND LastName = @LastName"), Chartscn)

                ' AddWithValue gets DbType.Binary as the initial value, but the returned
                ' parameter's Value is at once replaced by the file bytes, so the enum is never
                ' sent.
                chartscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sFiles)
                ' A Nothing name is bound as an empty string.
                chartscmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, String.Empty))
                chartscmd.Parameters.AddWithValue("@LastName", If(gsLastName, String.Empty))

                Chartscn.Open()
                chartscmd.ExecuteNonQuery()
                Chartscn.Close()
            End If

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Sets column sField to NULL for the current name's Charts rows, the same column that
    ''' SaveMeasImageToDB writes and LoadMeasImageFromDB reads.
    ''' </summary>
    Public Sub DeleteMeasImageFromDB(ByVal sField As String)

        Try
            'update table to remove image
            Dim Chartscn As New SqlCeConnection(gsChartsData)
            Dim chartscmd As New SqlCeCommand(("UPDATE Charts SET " & sField & " = @Image1Data WHERE FirstName = @FirstName AND LastName = @LastName"), Chartscn)

            ' DBNull.Value stores SQL NULL rather than an empty byte array.
            chartscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            chartscmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, String.Empty))
            chartscmd.Parameters.AddWithValue("@LastName", If(gsLastName, String.Empty))

            Chartscn.Open()
            chartscmd.ExecuteNonQuery()
            Chartscn.Close()

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

    Public Sub LoadMeasImageFromDB(ByVal sField As String, ByVal iImage As Integer)

        Try
            'load the connection
            Dim Chartscn As New SqlCeConnection(gsChartsData)

            'load the selected record
            Dim Chartscmd As New SqlCeCommand(("SELECT " & sField & " FROM Charts WHERE FirstName = @FirstName AND LastName = @LastName"), Chartscn)
            Chartscmd.Parameters.AddWithValue("@FirstName", If(gsFirstName, String.Empty))
            Chartscmd.Parameters.AddWithValue("@LastName", If(gsLastName, String.Empty))

            Chartscn.Open()
            ' ExecuteScalar returns the first column of the first row. With no matching row it
            ' returns Nothing and the MemoryStream constructor throws ArgumentNullException, and a
            ' NULL column makes this cast throw InvalidCastException. Neither is a SqlCeException,
            ' so both reach the caller.
            Dim imageBuffer As Byte() = CType(Chartscmd.ExecuteScalar, Byte())
            Chartscn.Close()

            Using stream As New MemoryStream(imageBuffer)
                picMeasPhoto(iImage).Image = System.Drawing.Image.FromStream(stream)
                picMeasPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom 'Resizes image to fit in picturebox
            End Using

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Same read as LoadMeasImageFromDB, but from StylePhotos in the gsPhotosData database, keyed
    ''' by style name and garment type, into picPhoto(iImage). Errors go to GeneralErrorNoDialog.
    ''' </summary>
    Public Sub LoadStyleImageFromDB(ByVal sField As String, ByVal iImage As Integer)

        Try
            'load the connection
            Dim Chartscn As New SqlCeConnection(gsPhotosData)

            'load the selected record
            Dim Chartscmd As New SqlCeCommand(("SELECT " & sField & " FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType"), Chartscn)
            Chartscmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, String.Empty))
            Chartscmd.Parameters.AddWithValue("@GarmentType", giGarmentType)

            Chartscn.Open()
            Dim imageBuffer As Byte() = CType(Chartscmd.ExecuteScalar, Byte())
            Chartscn.Close()

            Using stream As New MemoryStream(imageBuffer)
                picPhoto(iImage).Image = Image.FromStream(stream)
                picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom 'Resizes image to fit in picturebox
            End Using

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, se)
        End Try
    End Sub

    Public Sub LoadStyleImageFromFile(ByVal sFile As String, ByVal iImage As Integer)

        Try
            picPhoto(iImage).Load(IO.Path.GetFullPath(sFile))
            picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom 'Resizes image to fit in picturebox

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the photo file in column sField of the StylePhotos rows for the current style and
    ''' garment type, skipping a missing file.
    ''' </summary>
    Public Sub SaveStyleImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            ' The middle folder name comes from GetGarmentTypeForSave for the current
            ' giGarmentType, and the file name is upper-cased before the join.
            Dim sFolder As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\" & "Photos\"
            Dim sFiles As String = sFolder & sImage.ToUpper

            If File.Exists(sFiles) Then
                Dim Chartscn As New SqlCeConnection(gsPhotosData)

                'save the file
                Dim chartscmd As New SqlCeCommand(("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE " &
                                "StyleName = @StyleName AND GarmentType = @GarmentType"),
                                Chartscn)

                chartscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sFiles)
                chartscmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, String.Empty))
                chartscmd.Parameters.AddWithValue("@GarmentType", giGarmentType)

                Chartscn.Open()
                chartscmd.ExecuteNonQuery()
                Chartscn.Close()
            End If

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Sets column sField of the matching StylePhotos rows to NULL and reports SQL errors without a
    ''' dialog.
    ''' </summary>
    Public Sub DeleteStyleImageFromDB(ByVal sField As String)

        Try
            'update table to remove image
            Dim Chartscn As New SqlCeConnection(gsPhotosData)

            Dim chartscmd As New SqlCeCommand(("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE " &
                                "StyleName = @StyleName AND GarmentType = @GarmentType"),
                                Chartscn)

            chartscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            chartscmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, String.Empty))
            chartscmd.Parameters.AddWithValue("@GarmentType", giGarmentType)

            Chartscn.Open()
            chartscmd.ExecuteNonQuery()
            Chartscn.Close()

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' sImage is a full path used as given. ReadAllBytes throws FileNotFoundException for a missing
    ''' file, which is not a SqlCeException and so reaches the caller. The bytes go to the Layouts
    ''' rows named by udtLayout.LayoutName.
    ''' </summary>
    Public Sub SaveLayoutImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            Dim Layoutscn As New SqlCeConnection(gsChartsData)

            Dim Layoutscmd As New SqlCeCommand(("UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName"), Layoutscn)

            Layoutscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sImage)
            Layoutscmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, String.Empty))

            Layoutscn.Open()
            Layoutscmd.ExecuteNonQuery()
            Layoutscn.Close()

        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Clears column sField in Layouts, the table that SaveLayoutImageToDB writes and
    ''' LoadSwatchImageFromDB reads.
    ''' </summary>
    Public Sub DeleteSwatchImageFromDB(ByVal sField As String)

        Try
            'update table to remove image
            Dim Layoutscn As New SqlCeConnection(gsChartsData)

            Dim Layoutscmd As New SqlCeCommand(("UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName"), Layoutscn)

            Layoutscmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            Layoutscmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, String.Empty))

            Layoutscn.Open()
            Layoutscmd.ExecuteNonQuery()
            Layoutscn.Close()
        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

    ''' <summary>
    ''' Reads column sField for the current layout and always shows it in picPhoto(4). A missing row
    ''' or a NULL column throws as in LoadMeasImageFromDB.
    ''' </summary>
    Public Sub LoadSwatchImageFromDB(ByVal sField As String)

        Try
            'load the connection
            Dim Layoutscn As New SqlCeConnection(gsChartsData)

            'load the selected record
            Dim Layoutscmd As New SqlCeCommand(("SELECT " & sField & " FROM Layouts WHERE LayoutName = @LayoutName"), Layoutscn)
            Layoutscmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, String.Empty))

            Layoutscn.Open()
            Dim imageBuffer As Byte() = CType(Layoutscmd.ExecuteScalar, Byte())
            Layoutscn.Close()

            Using stream As New MemoryStream(imageBuffer)
                picPhoto(4).Image = Image.FromStream(stream)
                picPhoto(4).SizeMode = PictureBoxSizeMode.Zoom 'Resizes image to fit in picturebox
            End Using
        Catch se As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, se)
        End Try
    End Sub

End Module
