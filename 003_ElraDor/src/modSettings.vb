' Loads and saves the program's persisted preferences, window layout, reminders, default notes,
' measurement labels and recent-file lists. The data lives in a SQL Server Compact database
' reached through gsChartsData and is kept in shared module-level structures such as udtGlobal,
' udtText, udtPrint, udtReminders, udtNotes and udtOptionalChart. LoadSettings reads the Settings
' table and then calls LoadConfigSettings for the Config table. UpdateSettings and
' UpdateConfigSettings write the same fields back to the row whose ID is 0. The Save and Load
' Style Settings region handles the last saved file and the two 20-slot recent-file lists. The
' remaining helpers map skin names, hide folders and resolve collection image paths.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraBars
Imports System.IO

''' <summary>
''' Holds no state of its own. Every value it reads or writes sits in the shared structures and
''' globals, so callers must run LoadSettings before anything reads those structures.
''' </summary>
Module modSettings

#Region " Global Settings "
    ''' <summary>
    ''' Fills the shared structures from the first row of the Settings table. It then applies
    ''' fallbacks, unit strings, image paths and the Config load. Everything after the Try block
    ''' runs even when the database read fails, so a missing or corrupt database still leaves usable
    ''' defaults.
    ''' </summary>
    Friend Sub LoadSettings()

        ' The connection is never opened here. SqlCeDataAdapter.Fill opens a closed connection
        ' itself and closes it again when the fill is done.
        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim myRow As DataRow = Nothing
        Dim i As Integer = 0

        'Open the database file
        Try

            '-------------------------------------------------------------------
            'Access the database
            'Get the charts value cause it is the only table with data in it
            '-------------------------------------------------------------------
            sSQL = "SELECT * FROM Settings"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            ' When the table holds several rows, only the first one is used. An empty table skips
            ' every assignment, so the structures keep whatever values they held before this call.
            da.Fill(dt)

            'Make sure there are rows to check in the database
            If dt.Rows.Count <> 0 Then

                'Lets get the first row in the table
                myRow = dt.Rows(0)

                'Save the data into the variables
                If Not DBNull.Value.Equals(myRow("Name")) Then udtGlobal.Name = myRow("Name")
                ' Each column is checked for DBNull so that a null leaves the target field
                ' unchanged. The value is assigned from the row's Object through implicit
                ' conversion. A column that cannot convert throws, which skips every later column
                ' and jumps to the Catch.
                If Not DBNull.Value.Equals(myRow("Email")) Then udtGlobal.Email = myRow("Email")
                If Not DBNull.Value.Equals(myRow("Telephone")) Then udtGlobal.Telephone = myRow("Telephone")
                If Not DBNull.Value.Equals(myRow("SessionCode")) Then udtGlobal.SessionCode = myRow("SessionCode")
                If Not DBNull.Value.Equals(myRow("Ungroup")) Then udtGlobal.UngroupOnOpenFlag = myRow("Ungroup")
                If Not DBNull.Value.Equals(myRow("Rotate")) Then udtGlobal.RotateFlag = myRow("Rotate")
                If Not DBNull.Value.Equals(myRow("PrintSquare")) Then udtGlobal.PrintSquare = myRow("PrintSquare")
                If Not DBNull.Value.Equals(myRow("Units")) Then udtGlobal.iUnits = myRow("Units")
                If Not DBNull.Value.Equals(myRow("Skin")) Then udtGlobal.SkinName = myRow("Skin")
                If Not DBNull.Value.Equals(myRow("Language")) Then udtGlobal.Language = myRow("Language")
                ' InterfaceStyle is stored into udtDefault, not udtGlobal. After the Try block it
                ' is copied into udtGlobal, so the copy also runs when no row was read.
                If Not DBNull.Value.Equals(myRow("InterfaceStyle")) Then udtDefault.InterfaceStyle = myRow("InterfaceStyle")
                If Not DBNull.Value.Equals(myRow("FitDefaults")) Then udtGlobal.OpenFitDefaultsFlag = myRow("FitDefaults")
                If Not DBNull.Value.Equals(myRow("OptionalData")) Then udtGlobal.OptionalDataFlag = myRow("OptionalData")
                If Not DBNull.Value.Equals(myRow("TouchMode")) Then udtGlobal.TouchMode = myRow("TouchMode")
                If Not DBNull.Value.Equals(myRow("ExpandNav")) Then udtGlobal.HomeNavExpand = myRow("ExpandNav")
                If Not DBNull.Value.Equals(myRow("LastSavePath")) Then udtGlobal.LastSavePath = myRow("LastSavePath")
                If Not DBNull.Value.Equals(myRow("LastOpenPath")) Then udtGlobal.LastOpenPath = myRow("LastOpenPath")
                If Not DBNull.Value.Equals(myRow("OpenStyleName")) Then udtGlobal.OpenStyleName = myRow("OpenStyleName")
                If Not DBNull.Value.Equals(myRow("FontName")) Then udtText.FontName = myRow("FontName")
                If Not DBNull.Value.Equals(myRow("TextHeight")) Then udtText.TextHeight = myRow("TextHeight")
                If Not DBNull.Value.Equals(myRow("PrintText")) Then udtText.PrintText = myRow("PrintText")
                If Not DBNull.Value.Equals(myRow("AllToBlack")) Then udtPrint.AllToBlack = myRow("AllToBlack")
                If Not DBNull.Value.Equals(myRow("PrintMarks")) Then udtPrint.PrintMarks = myRow("PrintMarks")
                If Not DBNull.Value.Equals(myRow("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = myRow("PrintMarkStyle")
                If Not DBNull.Value.Equals(myRow("LineWidth")) Then udtPrint.LineWidth = myRow("LineWidth")

            End If

        Catch ex As Exception

            ' The current method name is passed to GeneralError so the report names where the
            ' failure happened. The exception is not rethrown, and execution continues with the
            ' defaults below.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            dt.Dispose()
            ' Both the table and the connection are disposed on success and on failure.
            cn.Dispose()

        End Try

        'Make sure the file paths are not empty
        If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\" & "Patterns"
        ' An empty stored path falls back to the Patterns folder under gsSystemPath, so file
        ' dialogs always get a starting directory.
        If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\" & "Patterns"

        'Force interface style
        udtGlobal.InterfaceStyle = udtDefault.InterfaceStyle

        'Default in dev mode
        If gbReleaseMode = False Then udtGlobal.SkinName = "Metropolis"

        'Make sure we have the a text font and height in debug mode
        If udtText.FontName = "" Then udtText.FontName = "Verdana"
        ' A zero text height, for example when the column was null or no row existed, becomes
        ' 0.15. An empty font name becomes Verdana.
        If udtText.TextHeight = 0 Then udtText.TextHeight = 0.15


        'Depending on the units Set back to standard
        If udtGlobal.iUnits = 1 Then
            'Metric values plus 1 cm increments
            udtGlobal.dUnits = 2.54
            ' Only an iUnits of exactly 1 selects centimetres. Any other value, including 0 when
            ' nothing was loaded, falls to the inch branch below. For metric, dUnits is 2.54 and
            ' RoundUnits is 1.
            udtGlobal.RoundUnits = 1
            udtGlobal.sUnits = "Centimeters"
            udtGlobal.sUnitsAbr = "cm"
            udtGlobal.sYdUnits = "m"
        Else
            'Standard values
            udtGlobal.dUnits = 1
            ' In inches the factor is 1 and RoundUnits is 3, against 1 for centimetres. The
            ' abbreviation and the yard or metre label change together with the main unit name.
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "Inches"
            udtGlobal.sUnitsAbr = "in"
            udtGlobal.sYdUnits = "yds"
        End If

        'Load the configuration settings from the database
        LoadConfigSettings()

        'Set the windows screen resolutions
        GetScreenResolution()

        'Global path for images
        udtImagePath.Settings = gsSystemPath & "\Drawings\Settings\"
        ' Every image folder is built from gsSystemPath and ends with a backslash, unlike
        ' LastOpenPath and LastSavePath, which have none.
        udtImagePath.GuideSheets = gsSystemPath & "\Drawings\GS\"
        udtImagePath.Temp = gsSystemPath & "\Contents\Images\"
        udtImagePath.WildStyle = gsSystemPath & "\Drawings\Images\"
        udtImagePath.ChartPhotos = gsSystemPath & "\Charts\Photos\"
        udtImagePath.Layouts = gsSystemPath & "\Layouts\Images\"

        'Set a default for knit border
        udtGlobal.Borders = True

        'Clear the measurement label text
        'this keeps the labels from dissapearing from the chart screen
        'or reverting to the default
        udtOptionalChart.MeasText1 = ""
        ' Only the working MeasText fields are cleared here. The saved label defaults are held
        ' separately in the DMeasText fields, which LoadConfigSettings fills from Config.
        udtOptionalChart.MeasText2 = ""
        udtOptionalChart.MeasText3 = ""
        udtOptionalChart.MeasText4 = ""
        udtOptionalChart.MeasText5 = ""
        udtOptionalChart.MeasText6 = ""
        udtOptionalChart.MeasText7 = ""
        udtOptionalChart.MeasText8 = ""
        udtOptionalChart.MeasText9 = ""
        udtOptionalChart.MeasText10 = ""

    End Sub
    ''' <summary>
    ''' Writes the Settings fields back to the row with ID 0. Before the update, it first copies the
    ''' database file to the BackUp folder. A failed update is reported through GeneralError and not
    ''' rethrown.
    ''' </summary>
    Friend Sub UpdateSettings()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim com As New SqlCeCommand
        Dim sSQL As String = Nothing
        Dim sSourceFileName As String = ""
        Dim sTargetFileName As String = ""

        'Need to store the window state
        udtGlobal.WindowState = frmMain.WindowState

        'Write the database file to the backup file
        sSourceFileName = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt
        ' The source and the backup share the same file name, built from udtGlobal.Program, the
        ' word Charts and gsChartsExt. Only the folder differs, Databases against BackUp.
        sTargetFileName = gsSystemPath & "\BackUp\" & udtGlobal.Program & "Charts" & gsChartsExt

        'Move the database file to the backup file in case of problems
        If File.Exists(sSourceFileName) Then File.Copy(sSourceFileName, sTargetFileName, True)

        Try

            '----------------------------------
            'Assign the command properties
            '----------------------------------
            com.Connection = cn
            ' The connection must be open before ExecuteNonQuery. The Finally closes it, and
            ' closing also works when Open itself failed.
            cn.Open()

            ' Text and flag columns go through parameters. Units, InterfaceStyle, TextHeight,
            ' LineWidth and PrintMarkStyle are joined into the SQL as literals. TextHeight is
            ' formatted with the invariant culture, so 0.15 is written as 0.15 and not as 0,15
            ' under a comma-decimal locale.
            sSQL = "UPDATE Settings SET Name = @Name, Email = @Email, Telephone = @Telephone, LastUpdate = @LastUpdate, SessionCode = @SessionCode, LastSavePath = @LastSavePath" & _
                    ", LastOpenPath = @LastOpenPath, Ungroup = @Ungroup, Rotate = @Rotate, PrintSquare = @PrintSquare, Skin = @Skin, Language = @Language, Units = " & udtGlobal.iUnits & _
                    ", InterfaceStyle = " & udtDefault.InterfaceStyle & ", OpenPE = @OpenPE, OpenYC = @OpenYC, IsLayout = @IsLayout, OpenStyleName = @OpenStyleName" & _
                    ", FontName = @FontName, TextHeight = " & udtText.TextHeight.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", AllToBlack = @AllToBlack, LineWidth = " & udtPrint.LineWidth & _
                    ", PrintMarks = @PrintMarks, PrintMarkStyle = " & udtPrint.PrintMarkStyle & ", PrintText = @PrintText, FitDefaults = @FitDefaults, OptionalData = @OptionalData, TouchMode = @TouchMode, ExpandNav = @ExpandNav" & _
                    " WHERE ID = " & 0

            ' Each placeholder in the statement needs a matching parameter. Adding or removing a
            ' column means editing both the SQL text and this list.
            com.CommandText = sSQL
            AddTextParameter(com, "@Name", udtGlobal.Name)
            AddTextParameter(com, "@Email", udtGlobal.Email)
            AddTextParameter(com, "@Telephone", udtGlobal.Telephone)
            AddTextParameter(com, "@LastUpdate", udtGlobal.LastUpdate)
            AddTextParameter(com, "@SessionCode", udtGlobal.SessionCode)
            AddTextParameter(com, "@LastSavePath", udtGlobal.LastSavePath)
            AddTextParameter(com, "@LastOpenPath", udtGlobal.LastOpenPath)
            ' Flags are sent as text through CStr, so a Boolean True is stored as the string True.
            ' LoadSettings later converts the column back by implicit conversion.
            AddTextParameter(com, "@Ungroup", CStr(udtGlobal.UngroupOnOpenFlag))
            AddTextParameter(com, "@Rotate", CStr(udtGlobal.RotateFlag))
            AddTextParameter(com, "@PrintSquare", CStr(udtGlobal.PrintSquare))
            AddTextParameter(com, "@Skin", udtGlobal.SkinName)
            AddTextParameter(com, "@Language", udtGlobal.Language)
            AddTextParameter(com, "@OpenPE", CStr(udtGlobal.OpenPE))
            AddTextParameter(com, "@OpenYC", CStr(udtGlobal.OpenYC))
            AddTextParameter(com, "@IsLayout", CStr(udtGlobal.IsLayout))
            AddTextParameter(com, "@OpenStyleName", udtGlobal.OpenStyleName)
            AddTextParameter(com, "@FontName", udtText.FontName)
            AddTextParameter(com, "@AllToBlack", CStr(udtPrint.AllToBlack))
            AddTextParameter(com, "@PrintMarks", CStr(udtPrint.PrintMarks))
            AddTextParameter(com, "@PrintText", CStr(udtText.PrintText))
            AddTextParameter(com, "@FitDefaults", CStr(udtGlobal.OpenFitDefaultsFlag))
            AddTextParameter(com, "@OptionalData", CStr(udtGlobal.OptionalDataFlag))
            AddTextParameter(com, "@TouchMode", CStr(udtGlobal.TouchMode))
            AddTextParameter(com, "@ExpandNav", CStr(udtGlobal.HomeNavExpand))
            ' If no row has ID 0, the update changes nothing and raises no error, so the settings
            ' are silently not saved.
            com.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            cn.Close()

        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Reads the first row of the Config table into the shared structures. It then picks the
    ''' measurement chart to load, loads it and shows its name in the main form's status bar.
    ''' LoadSettings calls it, and exceptions are reported through GeneralError.
    ''' </summary>
    Friend Sub LoadConfigSettings()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim myRow As DataRow = Nothing
        Dim i As Integer = 0

        'Open the database file
        Try

            '-------------------------------------------------------------------
            'Access the database
            'Get the charts value cause it is the only table with data in it
            '-------------------------------------------------------------------
            sSQL = "SELECT * FROM Config"
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            ' As in LoadSettings, Fill manages the connection, and only row 0 of the result is
            ' read. An empty table leaves every field unchanged but still runs the chart selection
            ' below.
            da.Fill(dt)

            'Make sure there are rows to check in the database
            If dt.Rows.Count <> 0 Then

                'Lets get the first row in the table
                myRow = dt.Rows(0)

                'Save the data into the variables

                If Not DBNull.Value.Equals(myRow("ChartFirstName")) Then gsChartFirstName = myRow("ChartFirstName")
                ' The chart name starts in gsChartFirstName and gsChartLastName. It is copied to
                ' gsFirstName and gsLastName further down, once the name has been validated.
                If Not DBNull.Value.Equals(myRow("ChartLastName")) Then gsChartLastName = myRow("ChartLastName")
                If Not DBNull.Value.Equals(myRow("ShowAllCharts")) Then udtGlobal.ShowAllCharts = myRow("ShowAllCharts")
                If Not DBNull.Value.Equals(myRow("ShowAllStyles")) Then udtGlobal.ShowAllStyles = myRow("ShowAllStyles")
                If Not DBNull.Value.Equals(myRow("ShowSloper")) Then udtGlobal.ShowSloper = myRow("ShowSloper")
                If Not DBNull.Value.Equals(myRow("LabelDefaults")) Then udtGlobal.LabelDefaults = myRow("LabelDefaults")
                If Not DBNull.Value.Equals(myRow("MeasLabelDefaults")) Then udtGlobal.MeasLabelDefaults = myRow("MeasLabelDefaults")
                If Not DBNull.Value.Equals(myRow("LaunchInstance")) Then udtGlobal.LaunchInstance = myRow("LaunchInstance")
                ' The stored WindowState is read here. UpdateSettings and UpdateConfigSettings
                ' overwrite it from frmMain before they save.
                If Not DBNull.Value.Equals(myRow("WindowState")) Then udtGlobal.WindowState = myRow("WindowState")
                If Not DBNull.Value.Equals(myRow("OpenExpand")) Then udtGlobal.OpenExpand = myRow("OpenExpand")
                If Not DBNull.Value.Equals(myRow("SaveExpand")) Then udtGlobal.SaveExpand = myRow("SaveExpand")
                ' The X, Y, width and height fields are set one by one on udtGlobal's point and
                ' size members, for both the main form and the help form.
                If Not DBNull.Value.Equals(myRow("formMainX")) Then udtGlobal.formMainPt.X = myRow("formMainX")
                If Not DBNull.Value.Equals(myRow("formMainY")) Then udtGlobal.formMainPt.Y = myRow("formMainY")
                If Not DBNull.Value.Equals(myRow("formMainWidth")) Then udtGlobal.formMainSize.Width = myRow("formMainWidth")
                If Not DBNull.Value.Equals(myRow("formMainHeight")) Then udtGlobal.formMainSize.Height = myRow("formMainHeight")
                If Not DBNull.Value.Equals(myRow("formHelpX")) Then udtGlobal.formHelpPt.X = myRow("formHelpX")
                If Not DBNull.Value.Equals(myRow("formHelpY")) Then udtGlobal.formHelpPt.Y = myRow("formHelpY")
                If Not DBNull.Value.Equals(myRow("formHelpWidth")) Then udtGlobal.formHelpSize.Width = myRow("formHelpWidth")
                If Not DBNull.Value.Equals(myRow("formHelpHeight")) Then udtGlobal.formHelpSize.Height = myRow("formHelpHeight")

                'Reminders
                If Not DBNull.Value.Equals(myRow("FitDefaults")) Then udtReminders.SetFitDefaults = myRow("FitDefaults")
                If Not DBNull.Value.Equals(myRow("TakeMeas")) Then udtReminders.TakeMeas = myRow("TakeMeas")
                If Not DBNull.Value.Equals(myRow("SaveFiles")) Then udtReminders.SaveFiles = myRow("SaveFiles")
                If Not DBNull.Value.Equals(myRow("AddNotes")) Then udtReminders.AddNotes = myRow("AddNotes")
                If Not DBNull.Value.Equals(myRow("RemindUpdate")) Then udtReminders.CheckUpdate = myRow("RemindUpdate")
                If Not DBNull.Value.Equals(myRow("PrintNoSeams")) Then udtReminders.PrintNoSeams = myRow("PrintNoSeams")
                If Not DBNull.Value.Equals(myRow("PrintMarks")) Then udtReminders.PrintMarks = myRow("PrintMarks")
                If Not DBNull.Value.Equals(myRow("PrintPDF")) Then udtReminders.PrintPDF = myRow("PrintPDF")
                If Not DBNull.Value.Equals(myRow("ReviewSummary")) Then udtReminders.ReviewSummary = myRow("ReviewSummary")
                If Not DBNull.Value.Equals(myRow("ReviewGuideSheet")) Then udtReminders.ReviewGuideSheet = myRow("ReviewGuideSheet")
                If Not DBNull.Value.Equals(myRow("NewCollections")) Then udtReminders.NewCollections = myRow("NewCollections")

                ' There are five numbered reminders. The on flag, the show value and the text of
                ' reminder N come from the ReminderN, RemShowN and RemTextN columns.
                If Not DBNull.Value.Equals(myRow("Reminder1")) Then udtReminders.RemOn1 = myRow("Reminder1")
                If Not DBNull.Value.Equals(myRow("Reminder2")) Then udtReminders.RemOn2 = myRow("Reminder2")
                If Not DBNull.Value.Equals(myRow("Reminder3")) Then udtReminders.RemOn3 = myRow("Reminder3")
                If Not DBNull.Value.Equals(myRow("Reminder4")) Then udtReminders.RemOn4 = myRow("Reminder4")
                If Not DBNull.Value.Equals(myRow("Reminder5")) Then udtReminders.RemOn5 = myRow("Reminder5")

                If Not DBNull.Value.Equals(myRow("RemShow1")) Then udtReminders.RemShow1 = myRow("RemShow1")
                If Not DBNull.Value.Equals(myRow("RemShow2")) Then udtReminders.RemShow2 = myRow("RemShow2")
                If Not DBNull.Value.Equals(myRow("RemShow3")) Then udtReminders.RemShow3 = myRow("RemShow3")
                If Not DBNull.Value.Equals(myRow("RemShow4")) Then udtReminders.RemShow4 = myRow("RemShow4")
                If Not DBNull.Value.Equals(myRow("RemShow5")) Then udtReminders.RemShow5 = myRow("RemShow5")

                If Not DBNull.Value.Equals(myRow("RemText1")) Then udtReminders.RemText1 = myRow("RemText1")
                If Not DBNull.Value.Equals(myRow("RemText2")) Then udtReminders.RemText2 = myRow("RemText2")
                If Not DBNull.Value.Equals(myRow("RemText3")) Then udtReminders.RemText3 = myRow("RemText3")
                If Not DBNull.Value.Equals(myRow("RemText4")) Then udtReminders.RemText4 = myRow("RemText4")
                If Not DBNull.Value.Equals(myRow("RemText5")) Then udtReminders.RemText5 = myRow("RemText5")

                'Charts
                If Not DBNull.Value.Equals(myRow("Note1")) Then udtNotes.DNote1 = myRow("Note1")
                ' The ten default notes load into the DNote fields, and UpdateConfigSettings
                ' writes the same fields back.
                If Not DBNull.Value.Equals(myRow("Note2")) Then udtNotes.DNote2 = myRow("Note2")
                If Not DBNull.Value.Equals(myRow("Note3")) Then udtNotes.DNote3 = myRow("Note3")
                If Not DBNull.Value.Equals(myRow("Note4")) Then udtNotes.DNote4 = myRow("Note4")
                If Not DBNull.Value.Equals(myRow("Note5")) Then udtNotes.DNote5 = myRow("Note5")
                If Not DBNull.Value.Equals(myRow("Note6")) Then udtNotes.DNote6 = myRow("Note6")
                If Not DBNull.Value.Equals(myRow("Note7")) Then udtNotes.DNote7 = myRow("Note7")
                If Not DBNull.Value.Equals(myRow("Note8")) Then udtNotes.DNote8 = myRow("Note8")
                If Not DBNull.Value.Equals(myRow("Note9")) Then udtNotes.DNote9 = myRow("Note9")
                If Not DBNull.Value.Equals(myRow("Note10")) Then udtNotes.DNote10 = myRow("Note10")

                'Optional Chart Data
                If Not DBNull.Value.Equals(myRow("MeasLabel1")) Then udtOptionalChart.DMeasText1 = myRow("MeasLabel1")
                ' The ten saved measurement label defaults go into the DMeasText fields. The
                ' working MeasText fields were cleared in LoadSettings.
                If Not DBNull.Value.Equals(myRow("MeasLabel2")) Then udtOptionalChart.DMeasText2 = myRow("MeasLabel2")
                If Not DBNull.Value.Equals(myRow("MeasLabel3")) Then udtOptionalChart.DMeasText3 = myRow("MeasLabel3")
                If Not DBNull.Value.Equals(myRow("MeasLabel4")) Then udtOptionalChart.DMeasText4 = myRow("MeasLabel4")
                If Not DBNull.Value.Equals(myRow("MeasLabel5")) Then udtOptionalChart.DMeasText5 = myRow("MeasLabel5")
                If Not DBNull.Value.Equals(myRow("MeasLabel6")) Then udtOptionalChart.DMeasText6 = myRow("MeasLabel6")
                If Not DBNull.Value.Equals(myRow("MeasLabel7")) Then udtOptionalChart.DMeasText7 = myRow("MeasLabel7")
                If Not DBNull.Value.Equals(myRow("MeasLabel8")) Then udtOptionalChart.DMeasText8 = myRow("MeasLabel8")
                If Not DBNull.Value.Equals(myRow("MeasLabel9")) Then udtOptionalChart.DMeasText9 = myRow("MeasLabel9")
                If Not DBNull.Value.Equals(myRow("MeasLabel10")) Then udtOptionalChart.DMeasText10 = myRow("MeasLabel10")

            End If

            'Load the measurement chart on startup
            'Test the name incase of bad data
            If gsChartLastName <> "" And gsChartFirstName <> "" Then
                ' The working names are taken from the stored chart only when both parts are
                ' non-empty.
                gsFirstName = gsChartFirstName
                gsLastName = gsChartLastName
            End If

            ' VB's Or evaluates both sides, so CheckForMeasurementRecord runs even when the last
            ' name is empty. If the last name is empty or the check returns False, both names fall
            ' back to Sample and Measurements.
            If gsChartLastName = "" Or CheckForMeasurementRecord() = False Then
                gsChartLastName = "Measurements"
                gsChartFirstName = "Sample"
            End If

            gsFirstName = gsChartFirstName
            gsLastName = gsChartLastName
            ' By this point gsFirstName and gsLastName match the chosen chart. Either they hold
            ' the stored names or the Sample Measurements fallback.
            LoadMeasurementChart()

            'Set the form size and location values
            udtGlobal.formMainSize = New System.Drawing.Size(udtGlobal.formMainSize.Width, udtGlobal.formMainSize.Height)
            ' The size and point are rebuilt from their own fields.
            udtGlobal.formMainPt = New System.Drawing.Point(udtGlobal.formMainPt.X, udtGlobal.formMainPt.Y)

            'Set the charts toolbar value
            frmMain.sbChartName.Caption = "Chart: " & gsChartFirstName & " " & gsChartLastName

        Catch ex As Exception

            ' A failure anywhere above, including in LoadMeasurementChart or the status bar
            ' update, is reported here. The status bar caption may then be left as it was.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            dt.Dispose()
            cn.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Saves the Config row with ID 0. It first captures frmMain's window state, size and location
    ''' into udtGlobal so they are stored for the next start.
    ''' </summary>
    Friend Sub UpdateConfigSettings()

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim com As New SqlCeCommand
        Dim sSQL As String = Nothing

        'Need to store the window state
        udtGlobal.WindowState = frmMain.WindowState

        'Get the size of the form when the application closes
        udtGlobal.formMainSize.Width = frmMain.Width
        ' The size is read from frmMain at the moment of the call. If the form is maximized or
        ' minimized, these are the dimensions in that state.
        udtGlobal.formMainSize.Height = frmMain.Height

        'Get the location
        udtGlobal.formMainPt.X = frmMain.Location.X
        ' The location is captured in the same way and written below as the formMainX and
        ' formMainY literals.
        udtGlobal.formMainPt.Y = frmMain.Location.Y

        Try

            '----------------------------------
            'Assign the command properties
            '----------------------------------
            com.Connection = cn
            cn.Open()

            ' Reminder flags, notes, labels and names go through parameters. The RemShow values,
            ' the form positions and sizes and WindowState are joined into the SQL as literals.
            ' The help form's values are not read from any form here, so they are saved exactly as
            ' LoadConfigSettings loaded them.
            sSQL = "UPDATE Config SET ShowAllCharts = @ShowAllCharts, ShowAllStyles = @ShowAllStyles, FitDefaults = @FitDefaults, SaveFiles = @SaveFiles, AddNotes = @AddNotes, ReviewSummary = @ReviewSummary, PrintNoSeams = @PrintNoSeams, ReviewGuideSheet = @ReviewGuideSheet, RemindUpdate = @RemindUpdate, PrintMarks = @PrintMarks, PrintPDF = @PrintPDF, NewCollections = @NewCollections, TakeMeas = @TakeMeas, LabelDefaults = @LabelDefaults, ShowSloper = @ShowSloper, LaunchInstance = @LaunchInstance, SaveExpand = @SaveExpand, OpenExpand = @OpenExpand, ChartFirstName = @ChartFirstName, ChartLastName = @ChartLastName" & _
                                    ", Note1 = @Note1, Note2 = @Note2, Note3 = @Note3, Note4 = @Note4, Note5 = @Note5, Note6 = @Note6, Note7 = @Note7, Note8 = @Note8, Note9 = @Note9, Note10 = @Note10" & _
                                    ", Reminder1 = @Reminder1, Reminder2 = @Reminder2, Reminder3 = @Reminder3, Reminder4 = @Reminder4, Reminder5 = @Reminder5, RemText1 = @RemText1, RemText2 = @RemText2, RemText3 = @RemText3, RemText4 = @RemText4, RemText5 = @RemText5, RemShow1 = " & udtReminders.RemShow1 & ", RemShow2 = " & udtReminders.RemShow2 & ", RemShow3 = " & udtReminders.RemShow3 & ", RemShow4 = " & udtReminders.RemShow4 & ", RemShow5 = " & udtReminders.RemShow5 & _
                                    ", MeasLabelDefaults = @MeasLabelDefaults, MeasLabel1 = @MeasLabel1, MeasLabel2 = @MeasLabel2, MeasLabel3 = @MeasLabel3, MeasLabel4 = @MeasLabel4, MeasLabel5 = @MeasLabel5, MeasLabel6 = @MeasLabel6, MeasLabel7 = @MeasLabel7, MeasLabel8 = @MeasLabel8, MeasLabel9 = @MeasLabel9, MeasLabel10 = @MeasLabel10" & _
                                    ", formMainX = " & udtGlobal.formMainPt.X & ", formMainY = " & udtGlobal.formMainPt.Y & ", formMainWidth = " & udtGlobal.formMainSize.Width & ", formMainHeight = " & udtGlobal.formMainSize.Height & ", formHelpX = " & udtGlobal.formHelpPt.X & ", formHelpY = " & udtGlobal.formHelpPt.Y & ", formHelpWidth = " & udtGlobal.formHelpSize.Width & ", formHelpHeight = " & udtGlobal.formHelpSize.Height & _
                                    ", WindowState = " & udtGlobal.WindowState & _
                                    "WHERE ID = " & 0

            com.CommandText = sSQL
            ' The parameter names must match the placeholders in the statement above. Flags are
            ' converted to text with CStr, as in UpdateSettings.
            AddTextParameter(com, "@ShowAllCharts", CStr(udtGlobal.ShowAllCharts))
            AddTextParameter(com, "@ShowAllStyles", CStr(udtGlobal.ShowAllStyles))
            ' udtReminders.SetFitDefaults goes back to the Config FitDefaults column it was loaded
            ' from.
            AddTextParameter(com, "@FitDefaults", CStr(udtReminders.SetFitDefaults))
            AddTextParameter(com, "@SaveFiles", CStr(udtReminders.SaveFiles))
            AddTextParameter(com, "@AddNotes", CStr(udtReminders.AddNotes))
            AddTextParameter(com, "@ReviewSummary", CStr(udtReminders.ReviewSummary))
            AddTextParameter(com, "@PrintNoSeams", CStr(udtReminders.PrintNoSeams))
            AddTextParameter(com, "@ReviewGuideSheet", CStr(udtReminders.ReviewGuideSheet))
            AddTextParameter(com, "@RemindUpdate", CStr(udtReminders.CheckUpdate))
            AddTextParameter(com, "@PrintMarks", CStr(udtReminders.PrintMarks))
            AddTextParameter(com, "@PrintPDF", CStr(udtReminders.PrintPDF))
            AddTextParameter(com, "@NewCollections", CStr(udtReminders.NewCollections))
            AddTextParameter(com, "@TakeMeas", CStr(udtReminders.TakeMeas))
            AddTextParameter(com, "@LabelDefaults", CStr(udtGlobal.LabelDefaults))
            AddTextParameter(com, "@ShowSloper", CStr(udtGlobal.ShowSloper))
            AddTextParameter(com, "@LaunchInstance", CStr(udtGlobal.LaunchInstance))
            AddTextParameter(com, "@SaveExpand", CStr(udtGlobal.SaveExpand))
            AddTextParameter(com, "@OpenExpand", CStr(udtGlobal.OpenExpand))
            ' The chart names saved here are the ones LoadConfigSettings restores at the next
            ' start, subject to its empty-name and record checks.
            AddTextParameter(com, "@ChartFirstName", gsChartFirstName)
            AddTextParameter(com, "@ChartLastName", gsChartLastName)
            AddTextParameter(com, "@Note1", udtNotes.DNote1)
            AddTextParameter(com, "@Note2", udtNotes.DNote2)
            AddTextParameter(com, "@Note3", udtNotes.DNote3)
            AddTextParameter(com, "@Note4", udtNotes.DNote4)
            AddTextParameter(com, "@Note5", udtNotes.DNote5)
            AddTextParameter(com, "@Note6", udtNotes.DNote6)
            AddTextParameter(com, "@Note7", udtNotes.DNote7)
            AddTextParameter(com, "@Note8", udtNotes.DNote8)
            AddTextParameter(com, "@Note9", udtNotes.DNote9)
            AddTextParameter(com, "@Note10", udtNotes.DNote10)
            ' The five reminder flags and texts are written back to the same ReminderN and
            ' RemTextN columns they were loaded from.
            AddTextParameter(com, "@Reminder1", CStr(udtReminders.RemOn1))
            AddTextParameter(com, "@Reminder2", CStr(udtReminders.RemOn2))
            AddTextParameter(com, "@Reminder3", CStr(udtReminders.RemOn3))
            AddTextParameter(com, "@Reminder4", CStr(udtReminders.RemOn4))
            AddTextParameter(com, "@Reminder5", CStr(udtReminders.RemOn5))
            AddTextParameter(com, "@RemText1", udtReminders.RemText1)
            AddTextParameter(com, "@RemText2", udtReminders.RemText2)
            AddTextParameter(com, "@RemText3", udtReminders.RemText3)
            AddTextParameter(com, "@RemText4", udtReminders.RemText4)
            AddTextParameter(com, "@RemText5", udtReminders.RemText5)
            AddTextParameter(com, "@MeasLabelDefaults", CStr(udtGlobal.MeasLabelDefaults))
            AddTextParameter(com, "@MeasLabel1", udtOptionalChart.DMeasText1)
            AddTextParameter(com, "@MeasLabel2", udtOptionalChart.DMeasText2)
            AddTextParameter(com, "@MeasLabel3", udtOptionalChart.DMeasText3)
            AddTextParameter(com, "@MeasLabel4", udtOptionalChart.DMeasText4)
            AddTextParameter(com, "@MeasLabel5", udtOptionalChart.DMeasText5)
            AddTextParameter(com, "@MeasLabel6", udtOptionalChart.DMeasText6)
            AddTextParameter(com, "@MeasLabel7", udtOptionalChart.DMeasText7)
            AddTextParameter(com, "@MeasLabel8", udtOptionalChart.DMeasText8)
            AddTextParameter(com, "@MeasLabel9", udtOptionalChart.DMeasText9)
            AddTextParameter(com, "@MeasLabel10", udtOptionalChart.DMeasText10)
            ' As with Settings, the update affects only the row with ID 0. If that row is missing,
            ' nothing is written and no error is raised.
            com.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            cn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Every value is sent as a string parameter. A Nothing value becomes an empty string through
    ''' If(sValue, ""), so no column receives DBNull from this helper.
    ''' </summary>
    Private Sub AddTextParameter(ByVal com As SqlCeCommand, ByVal sName As String, ByVal sValue As String)

        'Empty text is written for a missing value
        com.Parameters.AddWithValue(sName, If(sValue, ""))

    End Sub

#Region " Save and Load Style Settings "
    ''' <summary>
    ''' Returns the SELastSavedFile1 column of the Config row with ID 0. The result is an empty
    ''' string when there is no row, when the column is null, or when the read fails.
    ''' </summary>
    Friend Function GetSELastSavedFile() As String

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim myRow As DataRow = Nothing
        Dim sSELastSavedFile As String = ""

        ' The return value is set to an empty string before the Try, so the error path also
        ' returns an empty string and never Nothing.
        GetSELastSavedFile = ""

        'Open the database file
        Try

            '-------------------------------------------------------------------
            'Access the database
            'Get the charts value cause it is the only table with data in it
            '-------------------------------------------------------------------
            sSQL = "SELECT * FROM Config WHERE ID = " & 0
            Dim da As New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            'Make sure there are rows to check in the database
            If dt.Rows.Count <> 0 Then
                myRow = dt.Rows(0)
                ' A null column leaves sSELastSavedFile at its initial empty string.
                If Not DBNull.Value.Equals(myRow("SELastSavedFile1")) Then sSELastSavedFile = myRow("SELastSavedFile1")
            End If

            'Send back the result
            GetSELastSavedFile = sSELastSavedFile

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            dt.Dispose()
            cn.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Stores the given file name, together with udtGlobal.LastSavedGarmentType, in the Config row
    ''' with ID 0.
    ''' </summary>
    Friend Sub UpdateSELastSavedFile(ByVal sSELastSavedFile As String)

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim com As New SqlCeCommand
        Dim sSQL As String = Nothing

        'Get the state of the form
        udtGlobal.WindowState = frmMain.WindowState

        Try

            '----------------------------------
            'Assign the command properties
            '----------------------------------
            com.Connection = cn
            cn.Open()

            ' The garment type is joined into the SQL as a literal, and the file name goes in as a
            ' parameter.
            sSQL = "UPDATE Config SET SEGarmentType = " & udtGlobal.LastSavedGarmentType & ", SELastSavedFile1 = @SELastSavedFile1" & _
                    " WHERE ID = " & 0

            com.CommandText = sSQL
            ' A Nothing file name is stored as an empty string, which GetSELastSavedFile then
            ' returns.
            AddTextParameter(com, "@SELastSavedFile1", sSELastSavedFile)
            com.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            cn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Adds sFileName to the 20-slot gsPERecentFiles array unless it is already there. It then
    ''' writes all 20 slots to the PERecentFiles row with ID 0. The array must already have at least
    ''' 20 elements, indexes 0 to 19.
    ''' </summary>
    Friend Sub WritePERecentFiles(ByVal sFileName As String)

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim com As New SqlCeCommand
        Dim sSQL As String = Nothing
        Dim i As Integer = 0
        Dim bFileThere As Boolean = False

        'See if we already have this file name in the string
        i = 0
        ' This checks for a duplicate across all 20 slots with an exact, case-sensitive string
        ' match. If a match is found, the array stays unchanged, but it is still written to the
        ' database.
        Do While i <= 19
            If sFileName = gsPERecentFiles(i) Then
                bFileThere = True
                Exit Do
            End If
            i = i + 1
        Loop

        'If the file is not there add it
        If bFileThere = False Then

            ' The loop fills the first empty slot. Example: slots 0 to 2 are full and slot 3 is
            ' empty. At i = 2 the check on slot i + 1 finds slot 3 empty and stores the name
            ' there. When all 20 slots are full, i reaches 18, i + 1 equals 19, and the last slot
            ' is overwritten.
            i = 0
            Do While i <= 18
                ' In VB, comparing Nothing with an empty string gives True, so an unassigned slot
                ' counts as empty.
                If gsPERecentFiles(i) = "" Or gsPERecentFiles(i) Is Nothing Then
                    gsPERecentFiles(i) = sFileName
                    Exit Do
                Else
                    'If next file is empty then the file before that has already been added
                    If gsPERecentFiles(i + 1) = "" Or gsPERecentFiles(i + 1) Is Nothing Then
                        ' Checking slot i + 1 lets the loop store into slot 19 as well, even
                        ' though i itself only goes up to 18.
                        gsPERecentFiles(i + 1) = sFileName
                        Exit Do
                    Else
                        'If at the end of the recent files then put the name in the last place
                        If i + 1 = 19 Then
                            ' With every slot full, a new name always replaces slot 19. Slots 0 to
                            ' 18 keep their older entries.
                            gsPERecentFiles(i + 1) = sFileName
                            Exit Do
                        End If
                    End If
                End If
                i = i + 1
            Loop

        End If

        Try

            '----------------------------------
            'Assign the command properties
            '----------------------------------
            com.Connection = cn
            cn.Open()

            ' The twenty columns Recent1 to Recent20 correspond to array slots 0 to 19.
            sSQL = "UPDATE PERecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20" & _
                    " WHERE ID = 0"

            com.CommandText = sSQL
            For i = 0 To 19
                ' Parameter @Recent(i+1) takes slot i. Empty or Nothing slots are written as empty
                ' strings.
                AddTextParameter(com, "@Recent" & (i + 1), gsPERecentFiles(i))
            Next
            com.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            cn.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Does the same as WritePERecentFiles, but for the gsYCRecentFiles array and the YCRecentFiles
    ''' table, with the same duplicate check, slot filling and overwriting of slot 19 when full.
    ''' </summary>
    Friend Sub WriteYCRecentFiles(ByVal sFileName As String)

        Dim cn As New SqlCeConnection(gsChartsData)
        Dim com As New SqlCeCommand
        Dim sSQL As String = Nothing
        Dim i As Integer = 0
        Dim bFileThere As Boolean = False

        'See if we already have this file name in the string
        i = 0
        ' An exact match anywhere in slots 0 to 19 means the array stays unchanged, but all 20
        ' slots are still saved.
        Do While i <= 19
            If sFileName = gsYCRecentFiles(i) Then
                bFileThere = True
                Exit Do
            End If
            i = i + 1
        Loop

        'If the file is not there add it
        If bFileThere = False Then

            i = 0
            ' The search stops at i = 18 because slot i + 1 is also examined. When the list is
            ' full, the name lands in slot 19.
            Do While i <= 18
                If gsYCRecentFiles(i) = "" Or gsYCRecentFiles(i) Is Nothing Then
                    gsYCRecentFiles(i) = sFileName
                    Exit Do
                Else
                    'If next file is empty then the file before that has already been added
                    If gsYCRecentFiles(i + 1) = "" Or gsYCRecentFiles(i + 1) Is Nothing Then
                        gsYCRecentFiles(i + 1) = sFileName
                        Exit Do
                    Else
                        'If at the end of the recent files then put the name in the last place
                        If i + 1 = 19 Then
                            gsYCRecentFiles(i + 1) = sFileName
                            Exit Do
                        End If
                    End If
                End If
                i = i + 1
            Loop

        End If

        Try

            '----------------------------------
            'Assign the command properties
            '----------------------------------
            com.Connection = cn
            cn.Open()

            sSQL = "UPDATE YCRecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20" & _
                    " WHERE ID = 0"

            com.CommandText = sSQL
            For i = 0 To 19
                ' Slot i maps to parameter @Recent(i+1), from Recent1 through Recent20.
                AddTextParameter(com, "@Recent" & (i + 1), gsYCRecentFiles(i))
            Next
            com.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            'Clean up
            cn.Close()

        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Records the full pixel bounds of the primary screen, including any taskbar area. Other
    ''' monitors are ignored.
    ''' </summary>
    Friend Sub GetScreenResolution()

        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height

    End Sub
    ''' <summary>
    ''' Marks the Drawings and Help\Images folders under gsSystemPath as hidden, but only when they
    ''' exist. A missing folder is skipped without error.
    ''' </summary>
    Friend Sub SetHiddenFolders()

        Dim sFilePath As String

        sFilePath = gsSystemPath & "\" & "Drawings"
        If Directory.Exists(sFilePath) Then
            ' Setting Attributes through the initializer writes the attribute to the folder
            ' immediately. It replaces the existing attributes with Hidden alone instead of adding
            ' Hidden to them.
            Dim info As New DirectoryInfo(sFilePath) With {.Attributes = FileAttributes.Hidden}
        End If

        sFilePath = gsSystemPath & "\" & "Help\Images"
        If Directory.Exists(sFilePath) Then
            Dim info As New DirectoryInfo(sFilePath) With {.Attributes = FileAttributes.Hidden}
        End If

    End Sub
    ''' <summary>
    ''' Turns a name shown to the user into the internal skin name stored in udtGlobal.SkinName.
    ''' Example: Gray returns Foggy. Any name not listed, including an empty string, returns
    ''' MySkin_Silver.
    ''' </summary>
    Friend Function GetSkinNameFromDisplay(ByVal sSkinName As String) As String

        'this is to set a default look
        Select Case sSkinName
            ' These cases must stay in step with SetSkinNameForDisplay, so that a name converted
            ' one way and then back returns the starting name.
            Case "BrivoMex Classic"
                Return "MySkin_Silver"
            Case "Black"
                Return "Black"
            Case "Blue"
                Return "Blue"
            Case "Christmas"
                Return "Xmas 2008 Blue"
            Case "Gray"
                Return "Foggy"
            Case "Halloween"
                Return "Pumpkin"
            Case "Mac Skin"
                Return "McSkin"
            Case "Springtime"
                Return "Springtime"
            Case "Summertime"
                Return "Summer 2008"
            Case "Valentine"
                Return "Valentine"
            Case "Win 7 Classic"
                Return "Seven Classic"
            Case "Metropolis"
                Return "Metropolis"
            Case "Stitches"
                Return "Whiteprint"
            Case "Silver"
                Return "Office 2010 Silver"
            Case "Pink"
                Return "Office 2007 Pink"
            ' The fallback equals the first case's result, so an unknown display name and the
            ' first entry give the same skin.
            Case Else
                Return "MySkin_Silver"
        End Select

    End Function
    ''' <summary>
    ''' Does the reverse of GetSkinNameFromDisplay, turning an internal skin name into its display
    ''' name. Example: Foggy returns Gray. Any unlisted skin name returns the display name that maps
    ''' to MySkin_Silver.
    ''' </summary>
    Friend Function SetSkinNameForDisplay(ByVal sSkinName As String) As String

        'this is to set a default look
        Select Case sSkinName
            Case "MySkin_Silver"
                Return "BrivoMex Classic"
            Case "Black"
                Return "Black"
            Case "Blue"
                Return "Blue"
            Case "Xmas 2008 Blue"
                Return "Christmas"
            Case "Pumpkin"
                Return "Halloween"
            Case "McSkin"
                Return "Mac Skin"
            Case "Springtime"
                Return "Springtime"
            Case "Summer 2008"
                Return "Summertime"
            Case "Valentine"
                Return "Valentine"
            Case "Seven Classic"
                Return "Win 7 Classic"
            Case "Foggy"
                Return "Gray"
            Case "Metropolis"
                Return "Metropolis"
            Case "Whiteprint"
                Return "Stitches"
            Case "Office 2010 Silver"
                Return "Silver"
            Case "Office 2007 Pink"
                Return "Pink"
            ' Because both functions fall back to the same pair, an unknown value turns into that
            ' default pair after a round trip.
            Case Else
                Return "BrivoMex Classic"
        End Select

    End Function
    ''' <summary>
    ''' Sets sImagePath, passed ByRef, to the image folder for a collection code, with a trailing
    ''' backslash. PMB-01 and PMB-02 share the Historic MainStyles folder.
    ''' </summary>
    Friend Sub GetCollectionsFilePath(ByVal sCollection As String, ByRef sImagePath As String)

        ' There is no Case Else, so an unlisted collection leaves sImagePath exactly as the caller
        ' passed it in.
        Select Case sCollection
            Case "MainStyles"
                sImagePath = gsSystemPath & "\Drawings\Collections\Main\"
            Case "PMB-01"
                sImagePath = gsSystemPath & "\Drawings\Collections\Historic\MainStyles\"
            Case "PMB-02"
                sImagePath = gsSystemPath & "\Drawings\Collections\Historic\MainStyles\"
            Case "PMB-03"
                sImagePath = gsSystemPath & "\Drawings\Collections\Historic\Foundation\"
            Case "PMB-04"
                sImagePath = gsSystemPath & "\Drawings\Collections\Historic\Accessories\"
        End Select

    End Sub

End Module
