' Loads and saves program settings, window layout, reminders and a list of recent files, using
' single-row tables in a SQL Server Compact database reached through the gsChartsData connection
' string. Each load method fills a DataTable with a SELECT and copies every non-null column of the
' first row into shared structures such as udtGlobal, udtPrint, udtText and udtReminders. A null
' column, an empty table or a failed query leaves the matching field at whatever value it held
' before. Each update method writes those structures back to the row whose ID is 0. Errors are
' caught and shown through CustomBox or GeneralError, not thrown to the caller.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.SqlServerCe
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Module Settings
    ''' <summary>
    ''' Fills the global print, text, path and unit settings from the Settings table. The code after
    ''' the Try block runs even when the query fails or is skipped, so the path defaults, the
    ''' minimum line width and the unit values are always set.
    ''' </summary>
    Friend Sub LoadSettings()

        Dim cnCharts As New SqlCeConnection(gsChartsData)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim row As DataRow = Nothing
        Dim iCnt As Integer = 0

        Try
            ' An empty connection string skips the query entirely; the defaults further down still
            ' apply.
            If gsChartsData = "" Then
            Else
                strSQL = "SELECT * FROM Settings"

                ' Fill opens and closes the connection by itself, so no explicit Open is needed
                ' here.
                Dim da As New SqlCeDataAdapter(strSQL, cnCharts)
                da.Fill(dt)
                ' This query has no WHERE clause, so if the table holds several rows, only the
                ' first one returned is used.
                If dt.Rows.Count <> 0 Then
                    row = dt.Rows(0)
                    If Not IsDBNull(row.Item("Units")) Then
                        ' With Option Strict Off, each Object returned by row.Item is converted to
                        ' the field's type at run time. A value that can't be converted throws and
                        ' jumps to the Catch, so every column after it is left unread.
                        udtGlobal.iUnits = row.Item("Units")
                    End If
                    If Not IsDBNull(row.Item("Skin")) Then
                        udtGlobal.SkinName = row.Item("Skin")
                    End If
                    If Not IsDBNull(row.Item("Rotate")) Then
                        udtGlobal.RotateOnOpenFlag = row.Item("Rotate")
                    End If
                    If Not IsDBNull(row.Item("LastUpdate")) Then
                        udtGlobal.LastUpdate = row.Item("LastUpdate")
                    End If
                    If Not IsDBNull(row.Item("LastSavePath")) Then
                        udtGlobal.LastSavePath = row.Item("LastSavePath")
                    End If
                    If Not IsDBNull(row.Item("LastOpenPath")) Then
                        udtGlobal.LastOpenPath = row.Item("LastOpenPath")
                    End If
                    If Not IsDBNull(row.Item("OpenStyleName")) Then
                        udtGlobal.OpenStyleName = row.Item("OpenStyleName")
                    End If
                    If Not IsDBNull(row.Item("OpenYC")) Then
                        udtGlobal.OpenYC = row.Item("OpenYC")
                    End If
                    If Not IsDBNull(row.Item("IsLayout")) Then
                        udtGlobal.IsLayout = row.Item("IsLayout")
                    End If
                    If Not IsDBNull(row.Item("AllToBlack")) Then
                        udtPrint.AllToBlack = row.Item("AllToBlack")
                    End If
                    If Not IsDBNull(row.Item("PrintMarks")) Then
                        udtPrint.PrintMarks = row.Item("PrintMarks")
                    End If
                    If Not IsDBNull(row.Item("PrintMarkStyle")) Then
                        udtPrint.PrintMarkStyle = row.Item("PrintMarkStyle")
                    End If
                    If Not IsDBNull(row.Item("LineWidth")) Then
                        udtPrint.LineWidth = row.Item("LineWidth")
                    End If
                    If Not IsDBNull(row.Item("YCFontName")) Then
                        udtText.FontName = row.Item("YCFontName")
                    End If
                    If Not IsDBNull(row.Item("YCTextHeight")) Then
                        udtText.TextHeight = row.Item("YCTextHeight")
                    End If
                    If Not IsDBNull(row.Item("YCTextAngle")) Then
                        udtText.TextAngle = row.Item("YCTextAngle")
                    End If
                    If Not IsDBNull(row.Item("YCTextColor")) Then
                        ' The colour is stored as one ARGB integer, the form UpdateSettings writes
                        ' with ToArgb, and FromArgb rebuilds it with its alpha channel.
                        udtText.TextColor = Color.FromArgb(row.Item("YCTextColor"))
                    End If
                    If Not IsDBNull(row.Item("YCWindowState")) Then
                        udtGlobal.WindowState = row.Item("YCWindowState")
                    End If
                    If Not IsDBNull(row.Item("YCTextLocation")) Then
                        udtGlobal.TextLocation = row.Item("YCTextLocation")
                    End If
                End If
            End If 'gsChartsData = ""
        Catch ex As Exception
            ' The name from reflection is "LoadSettings", which prefixes the message so the user
            ' can tell which routine failed.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Dim sMsg As Object = CustomBox(sProcName & " " & ex.Message, 1)
        Finally
            ' Disposed in Finally so the table and the connection are released whether or not the
            ' load succeeded.
            dt.Dispose()
            cnCharts.Dispose()
        End Try

        ' In VB a Nothing string equals "", so an unset path also takes this branch. An empty path
        ' or a bare drive root, in either letter case, is replaced by a folder under gsSystemPath;
        ' for example, "C:\" becomes gsSystemPath & "\Patterns".
        If udtGlobal.LastOpenPath = "" Or udtGlobal.LastOpenPath = "C:\" Or udtGlobal.LastOpenPath = "c:\" Then
            udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"
        End If
        If udtGlobal.LastSavePath = "" Or udtGlobal.LastSavePath = "C:\" Or udtGlobal.LastSavePath = "c:\" Then
            udtGlobal.LastSavePath = gsSystemPath & "\Layouts"
        End If

        ' A stored width of zero is treated as unset and raised to 1.
        If udtPrint.LineWidth = 0 Then
            udtPrint.LineWidth = 1
        End If

        Obj.Layer = lyLayout

        ' Refreshes udtDisplay with the current primary screen size on every settings load.
        GetScreenResolution()

        ' Only the value 1 selects metric; 0 and every other value fall to inches. dUnits is the
        ' number of centimetres per inch (2.54) or 1.0, so a length held in inches times dUnits
        ' gives the displayed value, e.g. 10 × 2.54 = 25.4 cm.
        If udtGlobal.iUnits = 1 Then
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1
            udtGlobal.sUnits = "cm"
            udtGlobal.sYdUnits = "m"
        Else
            udtGlobal.dUnits = 1.0
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "in"
            udtGlobal.sYdUnits = "yds"
        End If

    End Sub
    ''' <summary>
    ''' Writes the path, text and open-state settings back to the Settings row with ID 0. If no such
    ''' row exists, ExecuteNonQuery changes no rows and raises no error, so nothing is saved.
    ''' </summary>
    Friend Sub UpdateSettings()

        Dim cnCharts As New SqlCeConnection(gsChartsData)
        Dim cnSqlCommand As New SqlCeCommand
        Dim strSQL As String

        Try
            cnSqlCommand.Connection = cnCharts
            cnCharts.Open()

            ' TextAngle and TextHeight are formatted with InvariantCulture so that a value like
            ' 12.5 is written as "12.5" on every locale. A comma decimal separator would split the
            ' value inside the SET list.
            strSQL = ("UPDATE Settings SET LastSavePath = @LastSavePath, LastOpenPath = @LastOpenPath, OpenYC = '" & udtGlobal.OpenYC & "', IsLayout = '" & udtGlobal.IsLayout & "', OpenStyleName = @OpenStyleName, YCTextColor = " & udtText.TextColor.ToArgb & ", YCTextAngle = " & udtText.TextAngle.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", YCFontName = @FontName, YCTextHeight = " & udtText.TextHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", YCWindowState = " & udtGlobal.WindowState & ", YCTextLocation = @TextLocation WHERE ID = " & 0)

            cnSqlCommand.CommandText = strSQL
            ' If(…, "") turns a Nothing field into an empty string, so each parameter always
            ' carries a string value.
            cnSqlCommand.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            cnSqlCommand.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            cnSqlCommand.Parameters.AddWithValue("@OpenStyleName", If(udtGlobal.OpenStyleName, ""))
            cnSqlCommand.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            cnSqlCommand.Parameters.AddWithValue("@TextLocation", If(udtGlobal.TextLocation, ""))
            cnSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Dim sMsg As Object = CustomBox(sProcName & " " & ex.Message, 1)

        Finally
            ' Closed in Finally so the connection is released even when the update throws.
            cnCharts.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Fills window positions and sizes and the reminder settings from the first row of the Config
    ''' table. It then builds formMainSize and formMainPt from the loaded numbers.
    ''' </summary>
    Friend Sub LoadConfigSettings()

        Dim cnCharts As New SqlCeConnection(gsChartsData)
        Dim strSQL As String = ""
        Dim dt As New DataTable
        Dim row As DataRow = Nothing
        Dim iCnt As Integer = 0

        Try
            strSQL = "SELECT * FROM Config"

            Dim da As New SqlCeDataAdapter(strSQL, cnCharts)
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                row = dt.Rows(0)
                If Not IsDBNull(row.Item("WindowState")) Then
                    udtGlobal.WindowState = row.Item("WindowState")
                End If
                If Not IsDBNull(row.Item("formMainX")) Then
                    udtGlobal.formMainX = row.Item("formMainX")
                End If
                If Not IsDBNull(row.Item("formMainY")) Then
                    udtGlobal.formMainY = row.Item("formMainY")
                End If
                If Not IsDBNull(row.Item("formMainWidth")) Then
                    udtGlobal.formMainWidth = row.Item("formMainWidth")
                End If
                If Not IsDBNull(row.Item("formMainHeight")) Then
                    udtGlobal.formMainHeight = row.Item("formMainHeight")
                End If

                If Not IsDBNull(row.Item("formHelpX")) Then
                    udtGlobal.formHelpX = row.Item("formHelpX")
                End If
                If Not IsDBNull(row.Item("formHelpY")) Then
                    udtGlobal.formHelpY = row.Item("formHelpY")
                End If
                If Not IsDBNull(row.Item("formHelpWidth")) Then
                    udtGlobal.formHelpWidth = row.Item("formHelpWidth")
                End If
                If Not IsDBNull(row.Item("formHelpHeight")) Then
                    udtGlobal.formHelpHeight = row.Item("formHelpHeight")
                End If

                If Not IsDBNull(row.Item("formDockerX")) Then
                    udtGlobal.formDockerX = row.Item("formDockerX")
                End If
                If Not IsDBNull(row.Item("formDockerY")) Then
                    udtGlobal.formDockerY = row.Item("formDockerY")
                End If

                If Not IsDBNull(row.Item("formTextX")) Then
                    udtGlobal.formTextX = row.Item("formTextX")
                End If
                If Not IsDBNull(row.Item("formTextY")) Then
                    udtGlobal.formTextY = row.Item("formTextY")
                End If


                ' For the program codes WTD7 and CV7 the reminder columns are not read at all, and
                ' udtReminders keeps its earlier values.
                If udtGlobal.Program <> "WTD7" And udtGlobal.Program <> "CV7" Then
                    If Not IsDBNull(row.Item("SaveFiles")) Then
                        udtReminders.SaveFiles = row.Item("SaveFiles")
                    End If
                    If Not IsDBNull(row.Item("PrintMarks")) Then
                        udtReminders.PrintMarks = row.Item("PrintMarks")
                    End If
                    If Not IsDBNull(row.Item("PrintPDF")) Then
                        udtReminders.PrintPDF = row.Item("PrintPDF")
                    End If

                    If Not IsDBNull(row.Item("Reminder1")) Then
                        udtReminders.RemOn1 = row.Item("Reminder1")
                    End If
                    If Not IsDBNull(row.Item("Reminder2")) Then
                        udtReminders.RemOn2 = row.Item("Reminder2")
                    End If
                    If Not IsDBNull(row.Item("Reminder3")) Then
                        udtReminders.RemOn3 = row.Item("Reminder3")
                    End If
                    If Not IsDBNull(row.Item("Reminder4")) Then
                        udtReminders.RemOn4 = row.Item("Reminder4")
                    End If
                    If Not IsDBNull(row.Item("Reminder5")) Then
                        udtReminders.RemOn5 = row.Item("Reminder5")
                    End If
                    If Not IsDBNull(row.Item("RemShow1")) Then
                        udtReminders.RemShow1 = row.Item("RemShow1")
                    End If
                    If Not IsDBNull(row.Item("RemShow2")) Then
                        udtReminders.RemShow2 = row.Item("RemShow2")
                    End If
                    If Not IsDBNull(row.Item("RemShow3")) Then
                        udtReminders.RemShow3 = row.Item("RemShow3")
                    End If
                    If Not IsDBNull(row.Item("RemShow4")) Then
                        udtReminders.RemShow4 = row.Item("RemShow4")
                    End If
                    If Not IsDBNull(row.Item("RemShow5")) Then
                        udtReminders.RemShow5 = row.Item("RemShow5")
                    End If
                    If Not IsDBNull(row.Item("RemText1")) Then
                        udtReminders.RemText1 = row.Item("RemText1")
                    End If
                    If Not IsDBNull(row.Item("RemText2")) Then
                        udtReminders.RemText2 = row.Item("RemText2")
                    End If
                    If Not IsDBNull(row.Item("RemText3")) Then
                        udtReminders.RemText3 = row.Item("RemText3")
                    End If
                    If Not IsDBNull(row.Item("RemText4")) Then
                        udtReminders.RemText4 = row.Item("RemText4")
                    End If
                    If Not IsDBNull(row.Item("RemText5")) Then
                        udtReminders.RemText5 = row.Item("RemText5")
                    End If

                End If

            End If

            ' Outside retail mode these two reminders are switched off after loading, whatever the
            ' database holds. This also runs when the table is empty.
            If gbRetailMode = False Then
                udtReminders.SaveFiles = False
                udtReminders.PrintMarks = False
            End If

            ' Built from the X, Y, Width and Height fields as they stand after the load. If there
            ' was no row and those fields were 0, the result is Size(0, 0) at Point(0, 0).
            udtGlobal.formMainSize = New System.Drawing.Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
            udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here go to GeneralError with the method name, not to CustomBox as in
            ' LoadSettings.
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
            cnCharts.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Captures the main form's current state into udtGlobal and then writes the window state and
    ''' the docker and text positions to the Config row with ID 0.
    ''' </summary>
    Friend Sub UpdateConfigSettings()

        Dim cnCharts As New SqlCeConnection(gsChartsData)
        Dim cnSqlCommand As New SqlCeCommand
        Dim strSQL As String

        ' Reads from the frmYardageMain form instance, so it must be called while that form still
        ' exists, for example before it is disposed.
        udtGlobal.WindowState = frmYardageMain.WindowState
        udtGlobal.formMainWidth = frmYardageMain.Width
        udtGlobal.formMainHeight = frmYardageMain.Height
        udtGlobal.formMainPt.X = frmYardageMain.Location.X
        udtGlobal.formMainPt.Y = frmYardageMain.Location.Y

        ' A zero in any of these fields is treated as unset and replaced with a default; for
        ' example, a formMainWidth of 0 becomes 1300 and a formMainY of 0 becomes 100.
        If udtGlobal.formMainX = 0 Then
            udtGlobal.formMainX = 200
        End If
        If udtGlobal.formMainY = 0 Then
            udtGlobal.formMainY = 100
        End If
        If udtGlobal.formMainWidth = 0 Then
            udtGlobal.formMainWidth = 1300
        End If
        If udtGlobal.formMainHeight = 0 Then
            udtGlobal.formMainHeight = 900
        End If

        Try
            cnSqlCommand.Connection = cnCharts
            cnCharts.Open()

            ' All the values written here are integers, concatenated directly into the SQL text
            ' with no parameters.
            strSQL = ("UPDATE Config SET WindowState = " & udtGlobal.WindowState & ", formDockerX = " & udtGlobal.formDockerPt.X & ", formDockerY = " & udtGlobal.formDockerPt.Y & ", formTextX = " & udtGlobal.formTextPt.X & ", formTextY = " & udtGlobal.formTextPt.Y & "WHERE ID = " & 0)

            cnSqlCommand.CommandText = strSQL
            cnSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            cnCharts.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Stores the most recently saved file in the YCLastSavedFile1 column of the Config row with ID
    ''' 0.
    ''' </summary>
    Friend Sub UpdateYCLastSavedFile(ByVal sPathName As String, ByVal sFileName As String)

        Dim cnCharts As New SqlCeConnection(gsChartsData)
        Dim cnSqlCommand As New SqlCeCommand
        Dim strSQL As String

        Try
            cnSqlCommand.Connection = cnCharts
            cnCharts.Open()

            strSQL = ("UPDATE Config SET YCLastSavedFile1 = @LastSavedFile WHERE ID = " & 0)

            cnSqlCommand.CommandText = strSQL
            ' The path and the name are joined with no separator added, so sPathName must end in a
            ' backslash; "D:\Layouts\" and "Coat" give "D:\Layouts\Coat", but "D:\Layouts" would
            ' give "D:\LayoutsCoat".
            cnSqlCommand.Parameters.AddWithValue("@LastSavedFile", sPathName & sFileName)
            cnSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            cnCharts.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Copies the columns Recent1 to Recent20 of the YCRecentFiles row with ID 0 into
    ''' gsRecentFiles(0) to gsRecentFiles(19). The array must have at least 20 slots. A null column
    ''' leaves its slot as it was.
    ''' </summary>
    Friend Sub GetRecentFiles()

        Dim cnChartsPath As New SqlCeConnection(gsChartsData)
        Dim strSQL As String = ""
        Dim dtPath As New DataTable
        Dim row As DataRow
        Dim icnt As Integer = 0

        Try
            strSQL = "SELECT * FROM YCRecentFiles WHERE ID = 0"

            Dim da As New SqlCeDataAdapter(strSQL, cnChartsPath)
            da.Fill(dtPath)
            If dtPath.Rows.Count <> 0 Then
                row = dtPath.Rows(0)
                With row
                    If Not IsDBNull(row.Item("Recent1")) Then
                        gsRecentFiles(0) = row.Item("Recent1")
                    End If
                    If Not IsDBNull(row.Item("Recent2")) Then
                        gsRecentFiles(1) = row.Item("Recent2")
                    End If
                    If Not IsDBNull(row.Item("Recent3")) Then
                        gsRecentFiles(2) = row.Item("Recent3")
                    End If
                    If Not IsDBNull(row.Item("Recent4")) Then
                        gsRecentFiles(3) = row.Item("Recent4")
                    End If
                    If Not IsDBNull(row.Item("Recent5")) Then
                        gsRecentFiles(4) = row.Item("Recent5")
                    End If
                    If Not IsDBNull(row.Item("Recent6")) Then
                        gsRecentFiles(5) = row.Item("Recent6")
                    End If
                    If Not IsDBNull(row.Item("Recent7")) Then
                        gsRecentFiles(6) = row.Item("Recent7")
                    End If
                    If Not IsDBNull(row.Item("Recent8")) Then
                        gsRecentFiles(7) = row.Item("Recent8")
                    End If
                    If Not IsDBNull(row.Item("Recent9")) Then
                        gsRecentFiles(8) = row.Item("Recent9")
                    End If
                    If Not IsDBNull(row.Item("Recent10")) Then
                        gsRecentFiles(9) = row.Item("Recent10")
                    End If
                    If Not IsDBNull(row.Item("Recent11")) Then
                        gsRecentFiles(10) = row.Item("Recent11")
                    End If
                    If Not IsDBNull(row.Item("Recent12")) Then
                        gsRecentFiles(11) = row.Item("Recent12")
                    End If
                    If Not IsDBNull(row.Item("Recent13")) Then
                        gsRecentFiles(12) = row.Item("Recent13")
                    End If
                    If Not IsDBNull(row.Item("Recent14")) Then
                        gsRecentFiles(13) = row.Item("Recent14")
                    End If
                    If Not IsDBNull(row.Item("Recent15")) Then
                        gsRecentFiles(14) = row.Item("Recent15")
                    End If
                    If Not IsDBNull(row.Item("Recent16")) Then
                        gsRecentFiles(15) = row.Item("Recent16")
                    End If
                    If Not IsDBNull(row.Item("Recent17")) Then
                        gsRecentFiles(16) = row.Item("Recent17")
                    End If
                    If Not IsDBNull(row.Item("Recent18")) Then
                        gsRecentFiles(17) = row.Item("Recent18")
                    End If
                    If Not IsDBNull(row.Item("Recent19")) Then
                        gsRecentFiles(18) = row.Item("Recent19")
                    End If
                    If Not IsDBNull(row.Item("Recent20")) Then
                        gsRecentFiles(19) = row.Item("Recent20")
                    End If
                End With
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            dtPath.Dispose()
            cnChartsPath.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Adds sFileName to the in-memory recent list if it is not already there, then writes all 20
    ''' slots back to the table. Because every column is overwritten from the array, GetRecentFiles
    ''' should fill the array first, or the stored list is replaced by whatever the array holds.
    ''' </summary>
    Friend Sub WriteRecentFiles(ByVal sFileName As String)

        Dim cnChartsPath As New SqlCeConnection(gsChartsData)
        Dim cnSqlCommand As New SqlCeCommand
        Dim strSQL As String = Nothing

        Dim bFound As Boolean = False
        Dim i As Integer = 0

        ' The match is an exact, case-sensitive string comparison. When the name is already
        ' listed, the array stays unchanged, but the table is still rewritten below.
        For i = 0 To 19
            If sFileName = gsRecentFiles(i) Then
                bFound = True
                Exit For
            End If
        Next i

        If bFound = False Then

            ' This fills the first empty slot. With slots 0 to 2 filled and slot 3 empty, the pass
            ' with i = 2 finds slot 3 empty and writes there. When all 20 slots are full, the pass
            ' with i = 18 takes the third branch and overwrites slot 19, so the last entry is
            ' replaced and no entries shift.
            For i = 0 To 18
                If gsRecentFiles(i) = "" Or gsRecentFiles(i) Is Nothing Then
                    gsRecentFiles(i) = sFileName
                    Exit For
                ElseIf gsRecentFiles(i + 1) = "" Or gsRecentFiles(i + 1) Is Nothing Then
                    gsRecentFiles(i + 1) = sFileName
                    Exit For
                ElseIf (i + 1 = 19) Then
                    gsRecentFiles(i + 1) = sFileName
                    Exit For
                End If
            Next i

        End If

        Try
            cnSqlCommand.Connection = cnChartsPath
            cnChartsPath.Open()

            strSQL = ("UPDATE YCRecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20 WHERE ID = 0")

            cnSqlCommand.CommandText = strSQL
            For iParam As Integer = 0 To 19
                ' Builds the names "@Recent1" to "@Recent20" to match the placeholders in the SQL
                ' above. A Nothing slot is sent as an empty string.
                cnSqlCommand.Parameters.AddWithValue("@Recent" & (iParam + 1), If(gsRecentFiles(iParam), ""))
            Next iParam
            cnSqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            cnChartsPath.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the display label for a garment type code. Tops and pants are handled first, because
    ''' their labels depend on the program code; every branch of that first Select returns, so only
    ''' the other types reach the second Select.
    ''' </summary>
    Friend Function GetGarmentTypeName(ByVal iGarmentType As Integer) As String
        Select Case iGarmentType

            Case gtTop
                ' For example, gtTop under "PMT7" gives "Shirts", and under any code not listed it
                ' gives "Blouses".
                Select Case udtGlobal.Program
                    Case "PMC7", "JALTELIX7"
                        Return "Tops"
                    Case "PMT7"
                        Return "Shirts"
                    Case Else
                        Return "Blouses"

                End Select

            Case gtPants
                Select Case udtGlobal.Program
                    Case "PMV7"
                        Return "Pants/Skirts"
                    Case Else
                        Return "Pants"

                End Select
        End Select

        ' A code matching no constant returns "Fit Garments", the same label as gtSloper.
        Select Case iGarmentType
            Case gtSloper
                Return "Fit Garments"
            Case gtDress
                Return "Dresses"
            Case gtJacket
                Return "Jackets"
            Case gtJumpsuit
                Return "Jumpsuits"
            Case gtSheath
                Return "Sheaths"
            Case gtSkirt
                Return "Skirts"
            Case gtFoundation
                Return "Foundation"
            Case gtActivewear
                Return "Activewear"
            Case gtInfants
                Return "Infants"
            Case gtSwimwear
                Return "Swimwear"
            Case gtAccessories
                Return "Accessories"
            Case Else
                Return "Fit Garments"
        End Select
    End Function
    ''' <summary>
    ''' Records the full bounds of the primary screen in pixels, including any taskbar area. Other
    ''' monitors are not measured.
    ''' </summary>
    Friend Sub GetScreenResolution()

        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height

    End Sub

End Module
