' Copies picture files from the old program's folders into image columns of SQL Server Compact
' databases. Style photos go into the StylePhotos table of the database at gsPhotosTo. Chart and
' layout pictures go into the Charts and Layouts tables at gsChartsTo. Each row is chosen by the
' current values of the shared udtStyle, udtMeas and udtLayout records. Style photos take two
' steps: SaveStylePhotos inserts a row keyed by style name and garment type, and then
' UpdateStylePhotos fills one image column of that row. An UPDATE changes nothing unless a
' matching row already exists, so this order is needed. Database errors are reported through
' GeneralError rather than thrown to the caller.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modPhotos

    Dim newImage As New Photo
    Dim fName As String = ""

    Dim iSourceImage As Bitmap = Nothing

    Dim destFileName As String = ""

    ''' <summary>
    ''' Returns True when at least one StylePhotos row matches the current style name and garment
    ''' type. It returns False when there is no match or when the query fails.
    ''' </summary>
    Friend Function CheckForStylePhotos() As Boolean

        Dim sSQL As String = ""

        Dim cnTemp As New SqlCeConnection(gsPhotosTo)
        Dim dt As New DataTable
        Dim SDA As SqlCeDataAdapter
        Dim i As Integer = 0

        CheckForStylePhotos = False
        Try
            Try
                sSQL = "SELECT * FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType
                SDA = New SqlCeDataAdapter(sSQL, cnTemp)
                SDA.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                ' The data adapter opens and closes the connection itself, so no explicit Open is
                ' needed here.
                SDA.Fill(dt)
                If dt.Rows.Count > 0 Then
                    CheckForStylePhotos = True
                    ' Leaving the method here still runs the outer Finally, so the table and
                    ' connection are disposed on this path too.
                    Exit Function
                End If


            Catch ex As Exception
                Dim ThisMethod As MethodBase = MethodInfo.GetCurrentMethod()
                GeneralError(ThisMethod.Name, ex)
            End Try
        Finally
            dt.Dispose()
            cnTemp.Dispose()
        End Try


    End Function

    ''' <summary>
    ''' Inserts a row for the current style with empty image columns, then fills the column chosen
    ''' by senderTag. The update runs even if the insert failed, in which case it only affects a row
    ''' that already existed.
    ''' </summary>
    Friend Sub SaveStylePhotos(senderTag As Integer)

        Dim cnTemp As New SqlCeConnection(gsPhotosTo)
        Dim cmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            Try
                cmd.Connection = cnTemp
                cnTemp.Open()

                sSQL = "INSERT INTO StylePhotos(StyleName, GarmentType) VALUES (@StyleName, " & udtStyle.GarmentType & ")"
                cmd.CommandText = sSQL
                ' A style name of Nothing is sent as an empty string, so the row can still be
                ' created.
                cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                cmd.ExecuteNonQuery()


            Catch ex As Exception
                Dim ThisMethod As MethodBase = MethodInfo.GetCurrentMethod()
                GeneralError(ThisMethod.Name, ex)
            End Try
        Finally
            cnTemp.Close()
        End Try

        UpdateStylePhotos(senderTag)
    End Sub

    ''' <summary>
    ''' A tag of 1, 2 or 3 picks the front, back or side view file and its Image1Data, Image2Data or
    ''' Image3Data column. Any other tag writes nothing.
    ''' </summary>
    Friend Sub UpdateStylePhotos(senderTag As Integer)

        Dim sTemp = gsPMPath & "\Summaries\Photos\"

        Select Case senderTag
            Case 1  'Upload Picture 1
                SaveStyleImageToDB(sTemp, "Image1Data", udtStyle.FrontView)
        End Select

        Select Case senderTag
            Case 2  'Upload Picture 2
                SaveStyleImageToDB(sTemp, "Image2Data", udtStyle.BackView)
        End Select

        Select Case senderTag
            Case 3  'Upload Picture 3
                SaveStyleImageToDB(sTemp, "Image3Data", udtStyle.SideView)
        End Select

    End Sub

    ''' <summary>
    ''' Reads the whole picture file and stores its bytes in column sField of the current style's
    ''' row. The file name is upper-cased before it is joined to the folder. If the file is absent,
    ''' the method does nothing. Only SqlCeException is caught, so file read errors reach the
    ''' caller.
    ''' </summary>
    Public Sub SaveStyleImageToDB(sourceFolder As String, sField As String, sImage As String)

        Try

            Dim destFileName As String = sourceFolder & sImage.ToUpper

            If System.IO.File.Exists(destFileName) = True Then

                Using cnTemp As New SqlCeConnection(gsPhotosTo)

                ' The column name is joined into the SQL text. The @Image1Data parameter is reused
                ' for whichever column sField names.
                Using cmd As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName AND GarmentType = " & udtStyle.GarmentType, cnTemp)
                cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(destFileName)
                cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                cnTemp.Open()
                cmd.ExecuteNonQuery()
                cnTemp.Close()
                End Using
                End Using
            End If
        Catch sqlException As SqlCeException
            Dim ThisMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(ThisMethod.Name, sqlException)
        End Try

    End Sub

    ''' <summary>
    ''' Chart photos are read from the old program's Charts\Photos folder, and the name is used as
    ''' given. Every Charts row with this first and last name gets the image.
    ''' </summary>
    Public Sub SaveMeasImageToDB(sField As String, sImage As String)

        Try

            Dim sPath As String = gsPMPath & "\Charts\Photos\"
            Dim destFileName As String = sPath & sImage

            If System.IO.File.Exists(destFileName) = True Then

                Using cnTemp As New SqlCeConnection(gsChartsTo)

                Using cmd As New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE FirstName = @FirstName AND LastName = @LastName", cnTemp)
                cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(destFileName)
                cmd.Parameters.AddWithValue("@FirstName", If(udtMeas.FirstName, ""))
                cmd.Parameters.AddWithValue("@LastName", If(udtMeas.LastName, ""))
                cnTemp.Open()
                cmd.ExecuteNonQuery()
                cnTemp.Close()
                End Using
                End Using
            End If

        Catch sqlException As SqlCeException
            Dim ThisMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(ThisMethod.Name, sqlException)
        End Try

    End Sub

    ''' <summary>
    ''' Stores a layout picture in the Layouts table of the charts database. The row is matched by
    ''' the current layout name and by the garment type taken from udtStyle, so both records must be
    ''' set before calling.
    ''' </summary>
    Public Sub SaveLayoutImageToDB(sourceFolder As String, sField As String, sImage As String)

        Try

            Dim destFileName As String = sourceFolder & sImage.ToUpper

            If System.IO.File.Exists(destFileName) = True Then

                Using cnTemp As New SqlCeConnection(gsChartsTo)

                Using cmd As New SqlCeCommand("UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName AND GarmentType = " & udtStyle.GarmentType, cnTemp)
                cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(destFileName)
                cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
                cnTemp.Open()
                cmd.ExecuteNonQuery()
                cnTemp.Close()
                End Using
                End Using
            End If

        Catch sqlException As SqlCeException
            Dim ThisMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(ThisMethod.Name, sqlException)
        End Try

    End Sub

End Module
