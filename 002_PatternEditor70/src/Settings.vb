' Loads and saves the editor's preferences in a SQL Server Compact database whose connection
' string is gsChartsData, moving values between the Settings, Config and PERecentFiles tables and
' shared globals such as udtGlobal, udtPrint, udtText, Obj and udtReminders. LoadSettings is the
' entry point: it reads the Settings row, calls LoadConfigSettings for the Config row, then fills
' defaults for window geometry and derives unit values from iUnits. The Update routines write the
' same globals back to the row with ID 0. Recent files live in gsRecentFiles, indexed 0 to 19,
' which GetRecentFiles fills and WriteRecentFiles saves in full. Each database routine creates its
' own connection and sends failures to GeneralError instead of throwing.
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Data.SqlServerCe


Module Settings


    ''' <summary>
    ''' Order matters here: path and line-width defaults are set first, then stored values overwrite
    ''' them, then LoadConfigSettings runs, then zero geometry gets defaults and the unit fields are
    ''' derived. A column that is NULL keeps the default, but a stored value of "C:\" read from the
    ''' database is accepted as is, because the root check runs only before the read.
    ''' </summary>
    Friend Sub LoadSettings()

        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim SQL As String = ""
        Dim tbl As New DataTable
        Dim row As DataRow = Nothing
        Dim idx As Integer = 0

        'GET SETTING FROM DATABASE    
        If udtGlobal.LastOpenPath = "" Or udtGlobal.LastOpenPath = "C:\" Or udtGlobal.LastOpenPath = "c:\" Then
            ' An empty path or the root of drive C, in either case, falls back to the Patterns
            ' folder under gsSystemPath. For example, a gsSystemPath of "D:\App" gives
            ' "D:\App\Patterns". Both spellings of the drive letter are listed because the string
            ' comparison is exact.
            udtGlobal.LastOpenPath = gsSystemPath & "\" & "Patterns"

        End If

        If udtGlobal.LastSavePath = "" Or udtGlobal.LastSavePath = "C:\" Or udtGlobal.LastSavePath = "c:\" Then
            udtGlobal.LastSavePath = gsSystemPath & "\" & "Patterns"

        End If
        ' A zero print line width becomes 1 before the read, but a stored value of 0 in LineWidth
        ' would set it back to 0.
        If udtPrint.LineWidth = 0 Then udtPrint.LineWidth = 1

        '   DEFINE LINE STYLE - MATCH WITH PECOLOR FILE
        LineStyleArray(0) = 0 'SOLID
        ' All eight entries, indices 0 to 7, are assigned on every load and never come from the
        ' database, so changing a value here changes what every stored index maps to.
        LineStyleArray(1) = 18    'DOTTED
        LineStyleArray(2) = 38
        LineStyleArray(3) = 41    'DASHED
        LineStyleArray(4) = 44    'DASHED W SPACE
        LineStyleArray(5) = 47    'DASHED W SPACE
        LineStyleArray(6) = 37    'DASHED W SPACE
        LineStyleArray(7) = 26
        '   SET DEFAULT DRAWING OBJECT PROPERTIES
        Obj.Type = 0
        ' Obj.Type and Obj.Layer are fixed defaults. The Settings row can override only Obj.Width,
        ' Obj.Style and Obj.Color.
        Obj.Layer = lySewLine

        ' The Try covers only the Settings read. LoadConfigSettings and everything after it still
        ' run when the read fails, so the defaults set above stay in effect.
        Try

            '   VERIFY CONNECTION
            '   DEFINE COMMAND, DATAADAPTER AND DATATABLE
            If gsChartsData <> "" Then
                ' The Settings read is skipped entirely when gsChartsData is empty, but the Config
                ' read, the geometry defaults and the unit setup below still run.
                SQL = "SELECT * FROM Settings"
                Dim myAdapter As New SqlCeDataAdapter(SQL, gConn)
                ' Fill opens and closes the connection itself, which is why this routine never
                ' calls Open.
                myAdapter.Fill(tbl)

                '   GET VALUES
                If tbl.Rows.Count Then


                    ' A nonzero row count converts to True. Only the first row is used, so the
                    ' table is expected to hold a single settings row.
                    row = tbl.Rows(0)

                    '   MUST CHECK FOR NULL VALUES BEFORE WRITING TO fields
                    If Not DBNull.Value.Equals(row.Item("Units")) Then udtGlobal.iUnits = CInt(row.Item("Units"))
                    If Not DBNull.Value.Equals(row.Item("Skin")) Then udtGlobal.SkinName = CStr(row.Item("Skin"))
                    If Not DBNull.Value.Equals(row.Item("UnGroup")) Then udtGlobal.UngroupOnOpenFlag = CBool(row.Item("Ungroup"))
                    If Not DBNull.Value.Equals(row.Item("LastUpdate")) Then udtGlobal.LastUpdate = CStr(row.Item("LastUpdate"))
                    If Not DBNull.Value.Equals(row.Item("LastSavePath")) Then udtGlobal.LastSavePath = CStr(row.Item("LastSavePath"))
                    If Not DBNull.Value.Equals(row.Item("LastOpenPath")) Then udtGlobal.LastOpenPath = CStr(row.Item("LastOpenPath"))
                    If Not DBNull.Value.Equals(row.Item("OpenStyleName")) Then udtGlobal.OpenStyleName = CStr(row.Item("OpenStyleName"))
                    If Not DBNull.Value.Equals(row.Item("OpenPE")) Then udtGlobal.OpenPE = CBool(row.Item("OpenPE"))

                    If Not DBNull.Value.Equals(row.Item("AllToBlack")) Then udtPrint.AllToBlack = CBool(row.Item("AllToBlack"))
                    If Not DBNull.Value.Equals(row.Item("PrintMarks")) Then udtPrint.PrintMarks = CBool(row.Item("PrintMarks"))
                    If Not DBNull.Value.Equals(row.Item("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = CShort(row.Item("PrintMarkStyle"))
                    If Not DBNull.Value.Equals(row.Item("LineWidth")) Then udtPrint.LineWidth = CInt(row.Item("LineWidth"))


                    '   PE SYSTEM DEFAULTS
                    If Not DBNull.Value.Equals(row.Item("ObjLineWidth")) Then Obj.Width = CInt(row.Item("ObjLineWidth"))
                    If Not DBNull.Value.Equals(row.Item("ObjLineStyle")) Then Obj.Style = CInt(row.Item("ObjLineStyle"))
                    ' Colors are stored as signed ARGB integers, which UpdateSettings writes with
                    ' ToArgb. FromArgb restores alpha as well, so -16777216 (&HFF000000) comes
                    ' back as opaque black.
                    If Not DBNull.Value.Equals(row.Item("ObjLineColor")) Then Obj.Color = Color.FromArgb(CInt(row.Item("ObjLineColor")))

                    If Not DBNull.Value.Equals(row.Item("PEFontName")) Then udtText.FontName = CStr(row.Item("PEFontName"))
                    If Not DBNull.Value.Equals(row.Item("PETextHeight")) Then udtText.TextHeight = CDbl(row.Item("PETextHeight"))
                    If Not DBNull.Value.Equals(row.Item("PETextAngle")) Then udtText.TextAngle = CDbl(row.Item("PETextAngle"))
                    If Not DBNull.Value.Equals(row.Item("PETextColor")) Then udtText.TextColor = Color.FromArgb(CInt(row.Item("PETextColor")))

                    ' This value does not last: LoadConfigSettings runs afterwards and overwrites
                    ' udtGlobal.WindowState from the Config table's WindowState column whenever
                    ' that column is not NULL.
                    If Not DBNull.Value.Equals(row.Item("PEWindowState")) Then udtGlobal.WindowState = CInt(row.Item("PEWindowState"))
                    ' Only read here. The reset itself happens after the Config load, through
                    ' ResetToolbar.
                    If Not DBNull.Value.Equals(row.Item("ResetPEToolbar")) Then udtGlobal.ResetPEToolbar = CBool(row.Item("ResetPEToolbar"))
                End If
            End If

        Catch ex As Exception
            ' The name of the running method, here "LoadSettings", is passed to GeneralError so
            ' the report identifies where the failure happened.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            ' The table and the connection are disposed whether or not the read succeeded.
            tbl.Dispose()
            gConn.Dispose()
        End Try

        'GET SETTINGS FROM THE CONFIG TABLE
        LoadConfigSettings()

        ' Fills udtDisplay with the primary screen size after both tables are loaded.
        GetScreenResolution()

        If udtGlobal.ResetPEToolbar Then ResetToolbar()

        ' Zero is treated as "never saved", so a window that was really stored at x = 0 reopens at
        ' x = 200. The same holds for y, width and height, which become 100, 1300 and 900.
        If udtGlobal.formMainX = 0 Then udtGlobal.formMainX = 200
        If udtGlobal.formMainY = 0 Then udtGlobal.formMainY = 100
        If udtGlobal.formMainWidth = 0 Then udtGlobal.formMainWidth = 1300
        If udtGlobal.formMainHeight = 0 Then udtGlobal.formMainHeight = 900
        ' These rebuild the Size and Point that LoadConfigSettings already set, so that the
        ' zero-replacing defaults above reach formMainSize and formMainPt.
        udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
        udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)
        ' The docker, text, tape-measure and help positions get no defaults, so unsaved or NULL
        ' values leave them at 0,0.
        udtGlobal.formDockerPt = New Point(udtGlobal.formDockerX, udtGlobal.formDockerY)
        udtGlobal.formTextPt = New Point(udtGlobal.formTextX, udtGlobal.formTextY)
        udtGlobal.formTapeMeasPt = New Point(udtGlobal.formTapeMeasX, udtGlobal.formTapeMeasY)
        udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

        ' Toolbars are switched on at every load, whatever was stored.
        udtGlobal.ShowToolbars = True

        ' Only iUnits = 1 selects centimeters, with 2.54 as the centimeters-per-inch factor and
        ' RoundUnits 1. Any other value, including 0 when the column is NULL, selects inches with
        ' factor 1 and RoundUnits 3.
        If udtGlobal.iUnits = 1 Then '   CENTIMETERS
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
        Else
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
        End If

    End Sub
    ''' <summary>
    ''' Writes the Settings row with ID 0 from the current globals. Free-text fields go in as
    ''' parameters, while numbers and Booleans are put straight into the SQL text.
    ''' </summary>
    Friend Sub UpdateSettings()
        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim gCmd As New SqlCeCommand
        Dim SQL As String = Nothing

        ' FormWindowState is stored as its integer value: 0 for Normal, 1 for Minimized and 2 for
        ' Maximized.
        udtGlobal.WindowState = CInt(frmMain.WindowState)

        Try


            '   VERIFY CONNECTION
            gCmd.Connection = gConn
            '   OPEN CONNECTION
            gConn.Open()

            ' Booleans are written as the quoted strings 'True' or 'False' produced by CStr. The
            ' two Doubles use InvariantCulture so the decimal separator is always a dot, for
            ' example 12.5 stays "12.5" and not "12,5" under a comma locale. Colors are written as
            ' ARGB integers, matching how LoadSettings reads them.
            SQL = "UPDATE Settings SET LastSavePath = @LastSavePath, LastOpenPath = @LastOpenPath, OpenPE = '" & CStr(udtGlobal.OpenPE) & "', OpenYC = '" & CStr(udtGlobal.OpenYC) & "', OpenStyleName = @OpenStyleName, ObjLineColor = " & CStr(Obj.Color.ToArgb) & ", ObjLineWidth = " & CStr(Obj.Width) & ", ObjLineStyle = " & CStr(Obj.Style) & ", PETextColor = " & CStr(udtText.TextColor.ToArgb) & ", PETextAngle = " & CStr(udtText.TextAngle.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", PEFontName = @PEFontName, PETextHeight = " & CStr(udtText.TextHeight.ToString(System.Globalization.CultureInfo.InvariantCulture)) & ", PEWindowState = " & CStr(udtGlobal.WindowState) & ", ResetPEToolbar = '" & CStr(udtGlobal.ResetPEToolbar) & "'WHERE ID = 0"
            gCmd.CommandText = SQL
            ' A path that is Nothing is stored as an empty string. LoadSettings then replaces an
            ' empty path with the Patterns folder on the next start.
            gCmd.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            gCmd.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            gCmd.Parameters.AddWithValue("@OpenStyleName", If(udtGlobal.OpenStyleName, ""))
            gCmd.Parameters.AddWithValue("@PEFontName", If(udtText.FontName, ""))

            ' EXECUTE SQL
            gCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            'CLOSE AND DISPOSE OF CONNECTIONS
            gConn.Close()
            ' The connection is closed and then disposed, and the command is disposed too, in the
            ' Finally block so this also happens after a failed update.
            gCmd.Dispose()
            gConn.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Reads the first row of the Config table into the window geometry, reminder and launch
    ''' globals. Unlike LoadSettings, it does not check gsChartsData before querying. A NULL column
    ''' leaves the current global unchanged.
    ''' </summary>
    Friend Sub LoadConfigSettings()

        'GET THE SETTINGS FROM THIS SPECIFIC PC'S CONFIG TABLE

        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim SQL As String = ""
        Dim tbl As New DataTable
        Dim row As DataRow = Nothing
        Dim idx As Integer = 0


        Try
            'VERIFY CONNECTION
            'DEFINE COMMAND, DATAADAPTER AND DATATABLE
            SQL = "SELECT * FROM Config"
            Dim myAdapter As New SqlCeDataAdapter(SQL, gConn)
            myAdapter.Fill(tbl)

            '   GET VALUES
            If tbl.Rows.Count Then

                ' Only the first row is used. If the table is empty, no values are read, but the
                ' retail override and the Size and Point construction below still run.
                row = tbl.Rows(0)

                '   MUST CHECK FOR NULL VALUES BEFORE WRITING TO fields
                If Not DBNull.Value.Equals(row.Item("WindowState")) Then udtGlobal.WindowState = CInt(row.Item("WindowState"))
                If Not DBNull.Value.Equals(row.Item("LaunchInstance")) Then udtGlobal.LaunchInstance = CBool(row.Item("LaunchInstance"))
                If Not DBNull.Value.Equals(row.Item("formMainX")) Then udtGlobal.formMainX = CInt(row.Item("formMainX"))
                If Not DBNull.Value.Equals(row.Item("formMainY")) Then udtGlobal.formMainY = CInt(row.Item("formMainY"))
                If Not DBNull.Value.Equals(row.Item("formMainWidth")) Then udtGlobal.formMainWidth = CInt(row.Item("formMainWidth"))
                If Not DBNull.Value.Equals(row.Item("formMainHeight")) Then udtGlobal.formMainHeight = CInt(row.Item("formMainHeight"))

                If Not DBNull.Value.Equals(row.Item("formHelpX")) Then udtGlobal.formHelpX = CInt(row.Item("formHelpX"))
                If Not DBNull.Value.Equals(row.Item("formHelpY")) Then udtGlobal.formHelpY = CInt(row.Item("formHelpY"))
                If Not DBNull.Value.Equals(row.Item("formHelpWidth")) Then udtGlobal.formHelpWidth = CInt(row.Item("formHelpWidth"))
                If Not DBNull.Value.Equals(row.Item("formHelpHeight")) Then udtGlobal.formHelpHeight = CInt(row.Item("formHelpHeight"))
                If Not DBNull.Value.Equals(row.Item("formDockerX")) Then udtGlobal.formDockerX = CInt(row.Item("formDockerX"))
                If Not DBNull.Value.Equals(row.Item("formDockerY")) Then udtGlobal.formDockerY = CInt(row.Item("formDockerY"))
                If Not DBNull.Value.Equals(row.Item("formTextX")) Then udtGlobal.formTextX = CInt(row.Item("formTextX"))
                If Not DBNull.Value.Equals(row.Item("formTextY")) Then udtGlobal.formTextY = CInt(row.Item("formTextY"))
                If Not DBNull.Value.Equals(row.Item("formTapeMeasX")) Then udtGlobal.formTapeMeasX = CInt(row.Item("formTapeMeasX"))
                If Not DBNull.Value.Equals(row.Item("formTapeMeasY")) Then udtGlobal.formTapeMeasY = CInt(row.Item("formTapeMeasY"))


                ' These three flags are read from Config, and the retail override below can clear
                ' two of them again.
                If Not DBNull.Value.Equals(row.Item("SaveFiles")) Then udtReminders.SaveFiles = CBool(row.Item("SaveFiles"))
                If Not DBNull.Value.Equals(row.Item("PrintMarks")) Then udtReminders.PrintMarks = CBool(row.Item("PrintMarks"))
                If Not DBNull.Value.Equals(row.Item("PrintPDF")) Then udtReminders.PrintPDF = CBool(row.Item("PrintPDF"))

                '   GET REMINDER SETTINGS
                If Not DBNull.Value.Equals(row.Item("Reminder1")) Then udtReminders.RemOn1 = CBool(row.Item("Reminder1"))
                If Not DBNull.Value.Equals(row.Item("Reminder2")) Then udtReminders.RemOn2 = CBool(row.Item("Reminder2"))
                If Not DBNull.Value.Equals(row.Item("Reminder3")) Then udtReminders.RemOn3 = CBool(row.Item("Reminder3"))
                If Not DBNull.Value.Equals(row.Item("Reminder4")) Then udtReminders.RemOn4 = CBool(row.Item("Reminder4"))
                If Not DBNull.Value.Equals(row.Item("Reminder5")) Then udtReminders.RemOn5 = CBool(row.Item("Reminder5"))

                If Not DBNull.Value.Equals(row.Item("RemShow1")) Then udtReminders.RemShow1 = CInt(row.Item("RemShow1"))
                If Not DBNull.Value.Equals(row.Item("RemShow2")) Then udtReminders.RemShow2 = CInt(row.Item("RemShow2"))
                If Not DBNull.Value.Equals(row.Item("RemShow3")) Then udtReminders.RemShow3 = CInt(row.Item("RemShow3"))
                If Not DBNull.Value.Equals(row.Item("RemShow4")) Then udtReminders.RemShow4 = CInt(row.Item("RemShow4"))
                If Not DBNull.Value.Equals(row.Item("RemShow5")) Then udtReminders.RemShow5 = CInt(row.Item("RemShow5"))

                If Not DBNull.Value.Equals(row.Item("RemText1")) Then udtReminders.RemText1 = CStr(row.Item("RemText1"))
                If Not DBNull.Value.Equals(row.Item("RemText2")) Then udtReminders.RemText2 = CStr(row.Item("RemText2"))
                If Not DBNull.Value.Equals(row.Item("RemText3")) Then udtReminders.RemText3 = CStr(row.Item("RemText3"))
                If Not DBNull.Value.Equals(row.Item("RemText4")) Then udtReminders.RemText4 = CStr(row.Item("RemText4"))
                If Not DBNull.Value.Equals(row.Item("RemText5")) Then udtReminders.RemText5 = CStr(row.Item("RemText5"))

            End If


            ' Outside retail mode, the SaveFiles and PrintMarks reminders are forced off after
            ' reading, whatever is stored, and even when Config has no row.
            If Not gbRetailMode Then
                udtReminders.SaveFiles = False
                udtReminders.PrintMarks = False
            End If

            ' Built from the raw values, before any zero defaults. When called from LoadSettings,
            ' these are rebuilt afterwards with the defaults applied.
            udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            tbl.Dispose()
            gConn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Writes the current window geometry, reminder settings and window state to the Config row
    ''' with ID 0, taking the main form's size and position live from frmMain.
    ''' </summary>
    Friend Sub UpdateConfigSettings()
        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim gCmd As New SqlCeCommand
        Dim SQL As String = Nothing

        udtGlobal.WindowState = CInt(frmMain.WindowState)

        '   SET MAIN FORM DIMENSIONS
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height
        ' The saved main-form position comes from formMainPt, taken here from frmMain.Location,
        ' while the saved width and height come from formMainWidth and formMainHeight.
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y

        If udtGlobal.formMainX = 0 Then udtGlobal.formMainX = 200
        If udtGlobal.formMainY = 0 Then udtGlobal.formMainY = 100
        ' A width or height of 0 is saved as 1300 or 900. For example, a form whose Height reads 0
        ' is stored with formMainHeight = 900.
        If udtGlobal.formMainWidth = 0 Then udtGlobal.formMainWidth = 1300
        If udtGlobal.formMainHeight = 0 Then udtGlobal.formMainHeight = 900

        Try
            'VERIFY CONNECTION
            gCmd.Connection = gConn
            'OPEN CONNECTION
            gConn.Open()
            ' Reminder flags are written as the quoted strings 'True' or 'False', while RemShow
            ' values and WindowState are written as plain integers. Only the five reminder texts
            ' are parameters, so their content cannot break the SQL text.
            SQL = "UPDATE Config SET PrintMarks = '" & CStr(udtReminders.PrintMarks) & "', PrintPDF = '" & CStr(udtReminders.PrintPDF) & "', Reminder1 = '" & CStr(udtReminders.RemOn1) & "', Reminder2 = '" & CStr(udtReminders.RemOn2) & "', Reminder3 = '" & CStr(udtReminders.RemOn3) & "', Reminder4 = '" & CStr(udtReminders.RemOn4) & "', Reminder5 = '" & CStr(udtReminders.RemOn5) & "', RemText1 = @RemText1, RemText2 = @RemText2, RemText3 = @RemText3, RemText4 = @RemText4, RemText5 = @RemText5, RemShow1 = " & CStr(udtReminders.RemShow1) & ", RemShow2 = " & CStr(udtReminders.RemShow2) & ", RemShow3 = " & CStr(udtReminders.RemShow3) & ", RemShow4 = " & CStr(udtReminders.RemShow4) & ", RemShow5 = " & CStr(udtReminders.RemShow5) & ", WindowState = " & CStr(udtGlobal.WindowState)
            SQL = SQL & ", formMainX = " & CStr(udtGlobal.formMainPt.X) & ", formMainY = " & CStr(udtGlobal.formMainPt.Y) & ", formMainWidth = " & CStr(udtGlobal.formMainWidth) & ", formMainHeight = " & CStr(udtGlobal.formMainHeight)
            ' The help, docker, text and tape-measure positions are taken from their Point fields,
            ' not the separate X and Y fields that LoadConfigSettings fills.
            SQL = SQL & ", formHelpX = " & CStr(udtGlobal.formHelpPt.X) & ", formHelpY = " & CStr(udtGlobal.formHelpPt.Y) & ", formHelpWidth = " & CStr(udtGlobal.formHelpWidth) & ", formHelpHeight = " & CStr(udtGlobal.formHelpHeight)
            SQL = SQL & ", formDockerX = " & CStr(udtGlobal.formDockerPt.X) & ", formDockerY = " & CStr(udtGlobal.formDockerPt.Y)
            SQL = SQL & ", formTextX = " & CStr(udtGlobal.formTextPt.X) & ", formTextY = " & CStr(udtGlobal.formTextPt.Y)
            SQL = SQL & ", formTapeMeasX = " & CStr(udtGlobal.formTapeMeasPt.X) & ", formTapeMeasY = " & CStr(udtGlobal.formTapeMeasPt.Y) & "WHERE ID = 0"
            gCmd.CommandText = SQL
            gCmd.Parameters.AddWithValue("@RemText1", If(udtReminders.RemText1, ""))
            gCmd.Parameters.AddWithValue("@RemText2", If(udtReminders.RemText2, ""))
            gCmd.Parameters.AddWithValue("@RemText3", If(udtReminders.RemText3, ""))
            gCmd.Parameters.AddWithValue("@RemText4", If(udtReminders.RemText4, ""))
            ' Reminder texts that are Nothing are stored as empty strings, the same rule
            ' UpdateSettings uses for paths.
            gCmd.Parameters.AddWithValue("@RemText5", If(udtReminders.RemText5, ""))
            ' EXECUTE SQL
            gCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            'CLOSE AND DISPOSE OF CONNECTIONS
            gConn.Close()
            gCmd.Dispose()
            gConn.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Records one file in PELastSavedFile1 of the Config row with ID 0. The path and the name are
    ''' joined with no separator, so sPathName must end in a backslash: "Patterns\" and "shirt.pef"
    ''' give "Patterns\shirt.pef", while "Patterns" would give "Patternsshirt.pef".
    ''' </summary>
    Friend Sub UpdatePELastSavedFile(sPathName As String, sFileName As String)

        'STORE THE LAST SAVED PEF FILE

        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim gCmd As New SqlCeCommand
        Dim SQL As String = Nothing

        Try
            'VERIFY CONNECTION	
            gCmd.Connection = gConn
            'OPEN CONNECTION	
            gConn.Open()
            ' The ID is appended as the number 0, so this updates the same single row as the other
            ' Config writes.
            SQL = "UPDATE Config SET PELastSavedFile1 = @LastSavedFile WHERE ID = " & 0
            gCmd.CommandText = SQL
            gCmd.Parameters.AddWithValue("@LastSavedFile", sPathName & sFileName)
            'EXECUTE SQL	
            gCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            'CLOSE AND DISPOSE OF CONNECTIONS	
            gConn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Copies columns Recent1 to Recent20 of row ID 0 into gsRecentFiles indices 0 to 19. A NULL
    ''' column leaves that slot's current value in place instead of clearing it.
    ''' </summary>
    Friend Sub GetRecentFiles()

        'GET THE RECENT FILES ACCESSED BY PATTERNEDITOR

        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim SQL As String = ""
        Dim tbl As New DataTable
        Dim row As DataRow
        Dim idx As Integer = 0

        Try
            'VERIFY CONNECTION	
            'DEFINE COMMAND, DATAADAPTER AND DATATABLE	
            SQL = "SELECT * FROM PERecentFiles WHERE ID = 0"
            Dim myAdapter As New SqlCeDataAdapter(SQL, gConn)
            myAdapter.Fill(tbl)

            '   GET VALUES
            If tbl.Rows.Count Then

                ' Only the first returned row is used. With no row, gsRecentFiles keeps whatever
                ' it already held.
                row = tbl.Rows(0)

                '   MUST CHECK FOR NULL VALUES BEFORE WRITING TO fields
                If Not DBNull.Value.Equals(row.Item("Recent1")) Then gsRecentFiles(0) = CStr(row.Item("Recent1"))
                If Not DBNull.Value.Equals(row.Item("Recent2")) Then gsRecentFiles(1) = CStr(row.Item("Recent2"))
                If Not DBNull.Value.Equals(row.Item("Recent3")) Then gsRecentFiles(2) = CStr(row.Item("Recent3"))
                If Not DBNull.Value.Equals(row.Item("Recent4")) Then gsRecentFiles(3) = CStr(row.Item("Recent4"))
                If Not DBNull.Value.Equals(row.Item("Recent5")) Then gsRecentFiles(4) = CStr(row.Item("Recent5"))
                If Not DBNull.Value.Equals(row.Item("Recent6")) Then gsRecentFiles(5) = CStr(row.Item("Recent6"))
                If Not DBNull.Value.Equals(row.Item("Recent7")) Then gsRecentFiles(6) = CStr(row.Item("Recent7"))
                If Not DBNull.Value.Equals(row.Item("Recent8")) Then gsRecentFiles(7) = CStr(row.Item("Recent8"))
                If Not DBNull.Value.Equals(row.Item("Recent9")) Then gsRecentFiles(8) = CStr(row.Item("Recent9"))
                If Not DBNull.Value.Equals(row.Item("Recent10")) Then gsRecentFiles(9) = CStr(row.Item("Recent10"))
                If Not DBNull.Value.Equals(row.Item("Recent11")) Then gsRecentFiles(10) = CStr(row.Item("Recent11"))
                If Not DBNull.Value.Equals(row.Item("Recent12")) Then gsRecentFiles(11) = CStr(row.Item("Recent12"))
                If Not DBNull.Value.Equals(row.Item("Recent13")) Then gsRecentFiles(12) = CStr(row.Item("Recent13"))
                If Not DBNull.Value.Equals(row.Item("Recent14")) Then gsRecentFiles(13) = CStr(row.Item("Recent14"))
                If Not DBNull.Value.Equals(row.Item("Recent15")) Then gsRecentFiles(14) = CStr(row.Item("Recent15"))
                If Not DBNull.Value.Equals(row.Item("Recent16")) Then gsRecentFiles(15) = CStr(row.Item("Recent16"))
                If Not DBNull.Value.Equals(row.Item("Recent17")) Then gsRecentFiles(16) = CStr(row.Item("Recent17"))
                If Not DBNull.Value.Equals(row.Item("Recent18")) Then gsRecentFiles(17) = CStr(row.Item("Recent18"))
                If Not DBNull.Value.Equals(row.Item("Recent19")) Then gsRecentFiles(18) = CStr(row.Item("Recent19"))
                If Not DBNull.Value.Equals(row.Item("Recent20")) Then gsRecentFiles(19) = CStr(row.Item("Recent20"))

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            tbl.Dispose()
            gConn.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Adds sFileName to gsRecentFiles if it is not already there, then writes all twenty slots to
    ''' row ID 0 of PERecentFiles, whether or not anything changed.
    ''' </summary>
    Friend Sub WriteRecentFiles(sFileName As String)

        '   ADD THE MOST RECENT FILE - STORE IN MOST RECENT DATABASE

        Dim gConn As New SqlCeConnection(gsChartsData)
        Dim gCmd As New SqlCeCommand
        Dim SQL As String = Nothing
        Dim idx As Integer = 0
        Dim bFound As Boolean = False



        'ENSURE THAT A FILE IS NOT RECORDED TWICE
        For idx = 0 To 19
            ' VB string equality treats Nothing as equal to "", so an empty sFileName matches any
            ' unused slot and is never added.
            If sFileName = gsRecentFiles(idx) Then
                bFound = True
                Exit For
            End If
        Next

        If bFound = False Then '   ADD FILE LOCALLY

            ' A new name goes into the first empty slot. For example, with slots 0 to 2 filled,
            ' idx 0 and 1 find their next slot occupied, and idx 2 puts the name in slot 3. When
            ' all twenty slots are full, the loop reaches idx 18 and overwrites slot 19, so the
            ' newest file replaces the last entry and slots 0 to 18 are kept.
            For idx = 0 To 18

                '   IF EMPTY REPLACE WITH LAST FILENAME OPENED
                If gsRecentFiles(idx) = "" Or gsRecentFiles(idx) Is Nothing Then
                    gsRecentFiles(idx) = sFileName
                    Exit For
                ElseIf gsRecentFiles(idx + 1) = "" Or gsRecentFiles(idx + 1) Is Nothing Then
                    gsRecentFiles(idx + 1) = sFileName
                    Exit For
                ElseIf idx + 1 = 19 Then '   IF THE LAST ONE - FILL WITH LAST
                    gsRecentFiles(idx + 1) = sFileName
                    Exit For
                End If

            Next
        End If

        Try
            'VERIFY CONNECTION	
            gCmd.Connection = gConn
            'OPEN CONNECTION	
            gConn.Open()
            SQL = "UPDATE PERecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20 WHERE ID = 0"
            gCmd.CommandText = SQL
            For idx = 0 To 19
                ' The parameter names @Recent1 to @Recent20 are built from the index plus one, so
                ' they line up with the column names in the UPDATE text. A slot that is Nothing is
                ' written as an empty string.
                gCmd.Parameters.AddWithValue("@Recent" & CStr(idx + 1), If(gsRecentFiles(idx), ""))
            Next
            ' EXECUTE SQL
            gCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            'CLOSE AND DISPOSE OF CONNECTIONS
            gConn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Uses the full bounds of the primary screen, including any taskbar area. Other monitors are
    ''' not considered.
    ''' </summary>
    Friend Sub GetScreenResolution()
        udtDisplay.Width = CInt(Screen.PrimaryScreen.Bounds.Width)
        udtDisplay.Height = CInt(Screen.PrimaryScreen.Bounds.Height)
    End Sub

End Module
