Imports System.ComponentModel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports System.Reflection
Imports System.Resources
Imports System.Windows.Forms
Imports System.Globalization.CultureInfo
Imports System.Resources.ResourceManager
Imports FocusedTextBox

Namespace My

Partial Class MyApplication
    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        'Declare the local variables
        Dim sCode As String = ""
        Dim iCode As Integer = 0

        ' If any step throws, every later step is skipped, so a failure in LoadSettings leaves
        ' licensing unstarted.
        Try
            'This is where we load the defaults
            udtGlobal.LastUpdate = "April 01, 2024"
            udtGlobal.ProgramTitle = "PatternMaster Knits v7"
            ' Program becomes part of the charts and styles file names and the drawings folder,
            ' for example "JALTELIX7Charts".
            udtGlobal.Program = "JALTELIX7"
            udtGlobal.ProgramFlag = 5
            udtGlobal.ProgramShortName = "Knits v7"
            udtStyle.Gender = 0

            GetCodes(sCode, iCode)

            ' Only the charts database takes a password, from sCode, so GetCodes must run first.
            gsChartsData = "Data Source=" & gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt & ";" & "Password=" & sCode & ";"
            gsStylesData = "Data Source=" & gsSystemPath & "\Databases\" & udtGlobal.Program & "Styles" & gsChartsExt
            gsPhotosData = "Data Source=" & gsSystemPath & "\Databases\PM7Photos" & gsChartsExt
            gsDesignerData = "Data Source=" & gsSystemPath & "\Databases\JALTELIX7Designer" & gsChartsExt
            gsCollectionsData = "Data Source=" & gsSystemPath & "\Databases\PMB7Collections" & gsChartsExt
            gsLanguageData = "Data Source=" & gsSystemPath & "\Databases\PM7Languages.sdf"
            gsDrawingsPath = gsSystemPath & "\Drawings\" & udtGlobal.Program & "\"
            gsDesignerImagesPath = gsSystemPath & "\Drawings\Designer\"
            gbReleaseMode = True

            'Setup the skins
            SkinManager.Default.RegisterAssembly(GetType(BonusSkins).Assembly)
            SkinManager.EnableFormSkins()
            SkinManager.EnableFormSkinsIfNotVista()
            SkinManager.EnableMdiFormSkins()

            'Update the Field name codes
            FieldUpdate()

            'Get the users current culture settings
            GetCurrentCulture()

            'Update the style photos
            StylePhotosUpdate()

            'Load the user settings
            LoadSettings()

            StartProgram()

            'Set what collections are licensed
            SetLicensedCollections()

        Catch ex As Exception
            Dim sMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMessage, ex)
        End Try

    End Sub

    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException

        Dim st As StackTrace
        Dim sf As StackFrame
        Dim mb As MethodBase
        Dim proc As String

        st = New StackTrace(e.Exception, True)
        ' The trace is built from the exception, so frame 0 is the method that threw it, not this
        ' handler.
        sf = st.GetFrame(0)
        mb = sf.GetMethod()

        proc = "Method: " & mb.Name

        ' Set ExitApplication to False after reporting so the program keeps running; otherwise the
        ' framework would shut it down.
        GeneralError(proc, e.Exception)

        'Make sure we can resume after this error
        e.ExitApplication = False

    End Sub

End Class

End Namespace
