' Keeps the photo record for the current style and garment type: a StylePhotos row keyed by
' udtStyle.StyleName and giGarmentType, with three image columns for the front, back and side
' views. CheckForStylePhotos reports whether that row exists and SaveStylePhotos inserts it. When
' called from the catalog form, SaveStylePhotos also pushes edited pictures through
' UpdateStylePhotos. LoadStylePhotos fills picture slots 1 to 3, and DeleteStylePhotos removes the
' row. Slot n of picPhoto and gbUpdateStylePhoto pairs with column Image<n>Data and with
' FrontView, BackView or SideView in that order, and image files sit under
' gsSystemPath\Summaries\<garment folder>\Photos\.
Imports System.Data.SqlServerCe
Imports System.IO
Module modStylePhotosDBRecords

    ''' <summary>
    ''' Returns True when at least one row exists; no row or a failed query gives False.
    ''' </summary>
    Friend Function CheckForStylePhotos() As Boolean

        Dim conn As New SqlCeConnection(gsPhotosData)
        Dim sCommand As String = ""
        Dim dt As New DataTable
        Dim iRowIndex As Integer = 0

        CheckForStylePhotos = False

        Try

            sCommand = "SELECT * FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType"

            Dim da As New SqlCeDataAdapter(sCommand, conn)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@GarmentType", giGarmentType)
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                CheckForStylePhotos = True
                ' Exit Function still runs the Finally block, so the table and connection are
                ' disposed on this path too.
                Exit Function
            End If

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(StrProcName, ex)
        Finally
            dt.Dispose()
            conn.Dispose()
        End Try

    End Function

    Friend Sub SaveStylePhotos()
        Dim conn As New SqlCeConnection(gsPhotosData)
        Dim sCommand As String = Nothing
        Dim cmd As New SqlCeCommand

        Try
            cmd.Connection = conn
            conn.Open()

            ' Only the key columns are written, so the image columns hold their database defaults
            ' until SaveStyleImageToDB fills them.
            sCommand = "INSERT INTO StylePhotos(StyleName, GarmentType) VALUES (@StyleName, @GarmentType)"
            cmd.CommandText = sCommand
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(StrProcName, ex)
        Finally
            conn.Close()
        End Try

        ' This runs after the Finally block, so it happens even when the insert failed.
        If gsFormFlag = "frmCatalog" Then
            UpdateStylePhotos()
        End If

    End Sub

    Friend Sub UpdateStylePhotos()

        Dim sUpdateImagePath As String

        ' With gsSystemPath C:\App, a folder name Coats from GetGarmentTypeForSave and FrontView
        ' a.png, slot 1 is written to C:\App\Summaries\Coats\Photos\a.png.
        sUpdateImagePath = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try
            ' Only flagged slots are touched. A present picture is saved as PNG to disk and into
            ' the matching column, but only when the view name is set and the file is not in use.
            ' An empty slot clears its column instead.
            If gbUpdateStylePhoto(1) Then
                If picPhoto(1).Image IsNot Nothing Then
                    If udtStyle.FrontView <> "" And Not FileInUse(sUpdateImagePath & udtStyle.FrontView) Then
                        picPhoto(1).Image.Save(IO.Path.GetFullPath(sUpdateImagePath & udtStyle.FrontView), System.Drawing.Imaging.ImageFormat.Png)
                        SaveStyleImageToDB("Image1Data", udtStyle.FrontView)
                    End If
                Else
                    DeleteStyleImageFromDB("Image1Data")
                End If
            End If
            If gbUpdateStylePhoto(2) Then
                If picPhoto(2).Image IsNot Nothing Then
                    If udtStyle.BackView <> "" And Not FileInUse(sUpdateImagePath & udtStyle.BackView) Then
                        picPhoto(2).Image.Save(IO.Path.GetFullPath(sUpdateImagePath & udtStyle.BackView), System.Drawing.Imaging.ImageFormat.Png)
                        SaveStyleImageToDB("Image2Data", udtStyle.BackView)
                    End If
                Else
                    DeleteStyleImageFromDB("Image2Data")
                End If
            End If
            If gbUpdateStylePhoto(3) Then
                If picPhoto(3).Image IsNot Nothing Then
                    If udtStyle.SideView <> "" And Not FileInUse(sUpdateImagePath & udtStyle.SideView) Then
                        picPhoto(3).Image.Save(IO.Path.GetFullPath(sUpdateImagePath & udtStyle.SideView), System.Drawing.Imaging.ImageFormat.Png)
                        SaveStyleImageToDB("Image3Data", udtStyle.SideView)
                    End If
                Else
                    DeleteStyleImageFromDB("Image3Data")
                End If
            End If

            ' Flags are cleared only after all three slots are handled; if any step throws, they
            ' stay set for the next call.
            gbUpdateStylePhoto(1) = False
            gbUpdateStylePhoto(2) = False
            gbUpdateStylePhoto(3) = False

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(StrProcName, ex)
        End Try
    End Sub

    Friend Sub LoadStylePhotos()

        Dim conn As New SqlCeConnection(gsPhotosData)
        Dim sCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRowIndex As Integer = 0
        Dim sImagePath As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Photos\"

        Try

            sCommand = "SELECT * FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType"

            Dim da As New SqlCeDataAdapter(sCommand, conn)
            da.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            da.SelectCommand.Parameters.AddWithValue("@GarmentType", giGarmentType)
            da.Fill(dt)

            ' Without a row no slot is loaded, and this routine leaves the pictures as they were.
            If dt.Rows.Count <> 0 Then
                dr = dt.Rows(0)

                ' The stored column takes priority, and the file on disk is used only when the
                ' column is null and the named file exists. For example, a null Image1Data with
                ' a.png present on disk as FrontView loads the file into slot 1.
                If Not IsDBNull(dr.Item("Image1Data")) Then
                    LoadStyleImageFromDB("Image1Data", 1)
                Else
                    If udtStyle.FrontView <> "" And File.Exists(sImagePath & udtStyle.FrontView) Then
                        LoadStyleImageFromFile(sImagePath & udtStyle.FrontView, 1)
                    End If
                End If

                If Not IsDBNull(dr.Item("Image2Data")) Then
                    LoadStyleImageFromDB("Image2Data", 2)
                Else
                    If udtStyle.BackView <> "" And File.Exists(sImagePath & udtStyle.BackView) Then
                        LoadStyleImageFromFile(sImagePath & udtStyle.BackView, 2)
                    End If
                End If

                If Not IsDBNull(dr.Item("Image3Data")) Then
                    LoadStyleImageFromDB("Image3Data", 3)
                Else
                    If udtStyle.SideView <> "" And File.Exists(sImagePath & udtStyle.SideView) Then
                        LoadStyleImageFromFile(sImagePath & udtStyle.SideView, 3)
                    End If
                End If

            End If

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(StrProcName, ex)
        Finally
            dt.Dispose()
            conn.Dispose()
        End Try
    End Sub

    Friend Sub DeleteStylePhotos()

        Dim conn As New SqlCeConnection(gsPhotosData)
        Dim sCommand As String = Nothing
        Dim cmd As New SqlCeCommand

        Try
            cmd.Connection = conn
            conn.Open()

            ' Removes every row for this style and garment type, including any duplicates.
            sCommand = "DELETE FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType"
            cmd.CommandText = sCommand
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim StrProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(StrProcName, ex)
        Finally
            cmd.Dispose()
            conn.Dispose()
        End Try

    End Sub

End Module
