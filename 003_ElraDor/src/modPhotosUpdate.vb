Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.IO
Imports System.Data
Imports DevExpress.XtraEditors

''' <summary>
''' Moves style photos from the Charts database into a separate photos file. It runs once per
''' install.
''' </summary>
Friend Module modPhotosUpdate

    ''' <summary>
    ''' This command is shared across calls, so its parameters must be cleared before each reuse.
    ''' </summary>
    Private cmd As New SqlCeCommand
    ''' <summary>
    ''' Indices 1, 2 and 3 stand for the front, back and side views. Index 0 is never set, and all
    ''' three are reset after each StyleOptions row.
    ''' </summary>
    Private ReadOnly bUpdateStylePhotos(3) As Boolean

    '========================================================================================
    ' PM7 is storing style photos in a separate sql database located in the BackUp folder.
    ' If the file exists already, then the new update has run, so we can exit.  Otherwise,
    ' we'll grab the original Charts file, copy it into the BackUp folder, so it won't
    ' accidentally be overwritten, load the style photos into it and remove them
    ' from the Charts StylePhotos table.  We don't want to delete all the photos in the
    ' Photos folder.
    '===================================================================================
    Friend Sub StylePhotosUpdate()

        Try

            ' With Program "P" and gsChartsExt ".sdf", these are Databases\PCharts.sdf and
            ' BackUp\PCharts_Photos.sdf.
            Dim sOldRoadyCharts As String = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt
            Dim sPhotosFile As String = gsSystemPath & "\BackUp\" & udtGlobal.Program & "Charts_Photos" & gsChartsExt

            'If the photos file exists, do nothing.
            'If it does not exist, we need to convert the works, grab the original Charts file and copy it
            'into the backup folder.
            If System.IO.File.Exists(sOldRoadyCharts) = True And System.IO.File.Exists(sPhotosFile) = False Then
                ' The copy brings over the Charts tables, and the photo rows are written into that
                ' structure.
                System.IO.File.Copy(sOldRoadyCharts, sPhotosFile, True)
                ' Photos must be loaded before the Charts rows are deleted, or the images would be
                ' lost.
                LoadStylePhotosRecord()
                DeleteAllStylePhotos()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only if a StylePhotos row exists for the current udtStyle StyleName and
    ''' GarmentType. A query error also gives False.
    ''' </summary>
    Private Function CheckForStylePhotos() As Boolean

        Dim CN As New SqlCeConnection(gsPhotosData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim X As Integer = 0

        CheckForStylePhotos = False
        Try

            sSQL = "SELECT * FROM StylePhotos" &
                    " WHERE StyleName = @StyleName" &
                    " AND GarmentType = " & udtStyle.GarmentType

            Dim AdpPhotos As New SqlCeDataAdapter(sSQL, CN)
            ' A Nothing StyleName is matched as an empty string, the same as in the insert and
            ' update.
            AdpPhotos.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            AdpPhotos.Fill(dt)

            If dt.Rows.Count > 0 Then
                CheckForStylePhotos = True
                Exit Function
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        Finally

            dt.Dispose()
            CN.Dispose()

        End Try

    End Function

    'Load all records from Charts\StyleOptions
    '----------------------------------------------------------------------------------------------------------
    'NOTE: The sdf files give inaccurate results when used in the DesignerControl Connectivity wizard
    'when you indicate Parameters. It is better to do it this way and not use the wizards.
    Private Sub LoadStylePhotosRecord()

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim DR As DataRow
        Dim X As Integer = 0
        Dim sSourceFolder As String = ""
        Dim AdpCharts As SqlCeDataAdapter

        Try

            sSQL = "SELECT * FROM StyleOptions"

            AdpCharts = New SqlCeDataAdapter(sSQL, CN)

            AdpCharts.Fill(dt)

            ' An empty StyleOptions table leaves the photos file as a plain copy.
            If dt.Rows.Count = 0 Then Exit Sub

            For Each DR In dt.Rows

                DR = dt.Rows.Item(X)

                'Charts records are stored in regular code order... -------------------------------------------
                If Not IsDBNull(DR.Item("StyleName")) Then
                    udtStyle.StyleName = CStr(DR.Item("StyleName"))
                End If

                If Not IsDBNull(DR.Item("GarmentType")) Then
                    udtStyle.GarmentType = CInt(DR.Item("GarmentType"))
                End If

                If Not IsDBNull(DR.Item("FrontView")) Then
                    udtStyle.FrontView = CStr(DR.Item("FrontView"))
                Else
                    udtStyle.FrontView = ""
                End If

                If Not IsDBNull(DR.Item("BackView")) Then
                    udtStyle.BackView = CStr(DR.Item("BackView"))
                Else
                    udtStyle.BackView = ""
                End If

                If Not IsDBNull(DR.Item("SideView")) Then
                    udtStyle.SideView = CStr(DR.Item("SideView"))
                Else
                    udtStyle.SideView = ""
                End If

                ' Photos for a style are looked up under Summaries, in a folder named from the
                ' garment type, then Photos.
                sSourceFolder = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(udtStyle.GarmentType) & "\Photos\"

                'Check to see that we have records on disks and in table.
                If udtStyle.FrontView <> "" And System.IO.File.Exists(sSourceFolder & udtStyle.FrontView) Then
                    bUpdateStylePhotos(1) = True
                    ' The parent row is checked before each view, so it is inserted only once even
                    ' when a style has two or three photos.
                    If Not CheckForStylePhotos() Then SaveStylePhotos()
                    UpdateStylePhotos(1)
                End If

                If udtStyle.BackView <> "" And System.IO.File.Exists(sSourceFolder & udtStyle.BackView) Then
                    bUpdateStylePhotos(2) = True
                    If Not CheckForStylePhotos() Then SaveStylePhotos()
                    UpdateStylePhotos(2)
                End If

                If udtStyle.SideView <> "" And System.IO.File.Exists(sSourceFolder & udtStyle.SideView) Then
                    bUpdateStylePhotos(3) = True
                    If Not CheckForStylePhotos() Then SaveStylePhotos()
                    UpdateStylePhotos(3)
                End If

                bUpdateStylePhotos(1) = False
                bUpdateStylePhotos(2) = False
                bUpdateStylePhotos(3) = False

                X += 1

            Next

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally

            dt.Dispose()
            CN.Dispose()

        End Try

    End Sub

    '========================================================================================================
    Private Sub SaveStylePhotos()

        'First save the parent record, StyleName and GarmentType to the StylePhotos table first. Then we can
        'add the images.
        ''We are saving the picnames only in the photos\photosFolder in the DorriNor, PMTailorMade, PMChildsPlay
        ' PMBoutique database. as a group from Parameters user has set up in tblGlobal. That way we can 
        'pick and choose which photos to put on a design, schematic, questionnaire, etc. We get all the
        'photos for a group from the picnames included there, and place on page according to what the 
        'Templates indicate.
        Dim CN As New SqlCeConnection(gsPhotosData)
        Dim cmd1 As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            cmd1.Connection = CN
            CN.Open()

            ' Only the key columns are inserted here; the image columns are filled later, one
            ' UPDATE per view.
            sSQL = "INSERT INTO StylePhotos(StyleName, GarmentType)" & " VALUES (" &
                    "@StyleName, " &
                     udtStyle.GarmentType & ")"

            cmd1.CommandText = sSQL
            cmd1.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd1.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        Finally
            ' The connection is closed even if the insert fails, so the next call can open its
            ' own.
            CN.Close()
        End Try

    End Sub

    Private Sub UpdateStylePhotos(ByVal senderTag As Integer)

        Dim sSourceFolder As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(udtStyle.GarmentType) & "\Photos\"

        Select Case senderTag

            Case 1

                SaveStyleImageToDB(sSourceFolder, "Image1Data", udtStyle.FrontView)

            Case 2

                SaveStyleImageToDB(sSourceFolder, "Image2Data", udtStyle.BackView)

            Case 3

                SaveStyleImageToDB(sSourceFolder, "Image3Data", udtStyle.SideView)

        End Select

    End Sub

    Private Sub SaveStyleImageToDB(ByVal sourceFolder As String, ByVal sField As String, ByVal sImage As String)

        'This code added 9/9/21 to fix path problem.

        Try

            'Opens a connection with SQL Server Compact Edition, using our local material database
            Dim sFullFileName As String = sourceFolder & sImage.ToUpper
            ' When the file is missing, nothing is written and no error is raised.
            If File.Exists(sFullFileName) = False Then Exit Sub

            Dim CN As New SqlCeConnection(gsPhotosData)
            'SQL Command to add a photo to the material's record on the database. It sets the image in the column Image.
            Dim c As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName" &
                                       " AND GarmentType = " & udtStyle.GarmentType, CN)

            ' The first argument is replaced at once by the file bytes. The name @Image1Data is
            ' used for every view, and sField picks the target column.
            c.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sFullFileName)
            c.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            'Opens the connection to the database
            CN.Open()

            'Executes the SQL Command with the Database connection
            c.ExecuteNonQuery()

            'Don't forget to close the connection after using it, otherwise there could be a memory leak
            CN.Close()

        Catch SqlEx As SqlCeException
            'If something goes wrong on the SQL side this is how you handle the exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Only SQL Compact errors are caught here. A file read error goes up to
            ' LoadStylePhotosRecord and ends its loop.
            GeneralErrorNoDialog(sProcName, SqlEx)

        End Try

    End Sub

    ''' <summary>
    ''' Same as the overload above, except the Photos folder is built from udtStyle.GarmentType.
    ''' </summary>
    Private Sub SaveStyleImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            Dim sourceFolder As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(udtStyle.GarmentType) & "\Photos\"

            'Opens a connection with SQL Server Compact Edition, using our local material database
            'This is the NEW way after testing on WIndows 11.
            Dim sFullFileName As String = sourceFolder & sImage.ToUpper
            If File.Exists(sFullFileName) = False Then Exit Sub

            Dim CN As New SqlCeConnection(gsPhotosData)

            Dim c As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName" &
                                       " AND GarmentType = " & udtStyle.GarmentType, CN)

            c.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sFullFileName)
            c.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))

            'Opens the connection to the database
            CN.Open()

            'Executes the SQL Command with the Database connection
            c.ExecuteNonQuery()

            'Don't forget to close the connection after using it, otherwise there could be a memory leak
            CN.Close()

        Catch SqlEx As SqlCeException
            'If something goes wrong on the SQL side this is how you handle the exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, SqlEx)

        End Try

    End Sub

    '===== Remove all the style photos from the Charts\StylePhotos table. We only want this table to be in
    'the photos database file from now on. 08/29/23. We use the StyleName and GarmentType
    'from the Charts\StylePhotos DT to delete each style's record.
    Private Sub DeleteAllStylePhotos()

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim DR As DataRow
        Dim X As Integer = 0
        Dim sSourceFolder As String = ""
        Dim AdpCharts As SqlCeDataAdapter

        Try

            sSQL = "SELECT * FROM StylePhotos"
            AdpCharts = New SqlCeDataAdapter(sSQL, CN)
            AdpCharts.Fill(dt)

            ' If Charts has no StylePhotos rows, there is nothing to remove.
            If dt.Rows.Count = 0 Then Exit Sub

            For Each DR In dt.Rows

                DR = dt.Rows.Item(X)

                'Charts records are stored in regular code order... -------------------------------------------
                If Not IsDBNull(DR.Item("StyleName")) Then
                    udtStyle.StyleName = CStr(DR.Item("StyleName"))
                End If

                If Not IsDBNull(DR.Item("GarmentType")) Then
                    udtStyle.GarmentType = CInt(DR.Item("GarmentType"))
                End If

                ' The delete reads its key from udtStyle, so the two fields above must be set
                ' first.
                DeleteStylePhotosFromChartsDB()

                X += 1

            Next

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally

            dt.Dispose()
            CN.Dispose()

        End Try

    End Sub

    Private Sub DeleteStylePhotosFromChartsDB()

        Dim CN As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""

        Try

            cmd.Connection = CN
            CN.Open()

            sSQL = "DELETE FROM StylePhotos" &
                    " WHERE StyleName = @StyleName" &
                    " AND GarmentType = " & udtStyle.GarmentType

            cmd.CommandText = sSQL
            ' Without this clear, the shared cmd would carry the @StyleName from the previous call
            ' as well as the new one.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            CN.Dispose()
        End Try

    End Sub

End Module
