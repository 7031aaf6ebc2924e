Option Strict Off
Option Explicit On

Imports CADENGINE

Module License
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    ' Main entry point
    Friend Sub StartProgram()
        Dim bOK As Boolean = True
        Dim bValid As Boolean = False
        Dim sFileName As String = ""
        Dim lTriggerCode As Integer = 0
        Dim sPassword As String = ""

        Try
            gbReleaseMode = True    '*** Set to true for production mode

            ' Open the PatternMaster file that this file is connected to, database and settings files are one for each product
            If System.IO.File.Exists(gsSystemPath & "\PMB7.ini") Then
                ' The first .ini found in this order decides the product; if none exists,
                ' udtGlobal.Program is left as it was.
                udtGlobal.Program = "PMB7"
            ElseIf System.IO.File.Exists(gsSystemPath & "\JALTELIX7.ini") Then
                udtGlobal.Program = "JALTELIX7"
            ElseIf System.IO.File.Exists(gsSystemPath & "\PMC7.ini") Then
                udtGlobal.Program = "PMC7"
            ElseIf System.IO.File.Exists(gsSystemPath & "\PMT7.ini") Then
                udtGlobal.Program = "PMT7"
            ElseIf System.IO.File.Exists(gsSystemPath & "\PMV7.ini") Then
                udtGlobal.Program = "PMV7"
            End If

            ' Get connection strings based on Program name
            GetCodes(sFileName, sPassword, lTriggerCode)
            ' GetCodes reads udtGlobal.Program, so it must run after the product is chosen. This
            ' connection string must be built before LoadLicenseRecord, because that call reads
            ' the LaunchInstance flag through gsChartsData.
            gsChartsData = "Data Source=" & gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt & ";Password=" & sPassword & ";"

            ' A missing license database skips the database check entirely and forces evaluation
            ' mode.
            If System.IO.File.Exists(sFileName) Then
                bValid = LoadLicenseRecord()
            Else
                bValid = False
            End If

            ' Enable Skinning
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            ' Set up Paper Sizes and Page Numbering Dictionaries
            FieldUpdate()

            ' Get current culture info
            GetCurrentCulture()

            ' Load settings
            Settings.LoadSettings()

            gbRetailMode = bValid
            ' bOK keeps its initial True, so Case bOK matches a valid license and selects the full
            ' title.
            Select Case gbRetailMode
                Case False
                    udtGlobal.ProgramTitle = "PatternMaster Pattern Editor v7 - Evaluation"
                Case bOK
                    udtGlobal.ProgramTitle = "PatternMaster Pattern Editor v7"
            End Select
            frmMain.Show()

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the product code to its license database file name, password and trigger code, returned
    ''' through the ByRef arguments. An unknown code matches no Case and leaves all three as the
    ''' caller passed them.
    ''' </summary>
    Friend Sub GetCodes(ByRef sFileName As String, ByRef sPassword As String, ByRef lTriggerCode As Integer)
        Dim sProgram As String = udtGlobal.Program

        Select Case sProgram
            Case "PMB7"
                'New PM code
                sFileName = "pmb7.ini"
                sPassword = "PMB7_DB_PASSWORD"
                lTriggerCode = 27141

            Case "JALTELIX7"
                'New PM code
                sFileName = "jaltelix7.ini"
                sPassword = "JALTELIX7_DB_PASSWORD"
                lTriggerCode = 33588

            Case "PMC7"
                'New PM code
                sFileName = "pmc7.ini"
                sPassword = "PMC7_DB_PASSWORD"
                lTriggerCode = 32821

            Case "PMT7"
                'New PM code
                sFileName = "pmt7.ini"
                sPassword = "PMT7_DB_PASSWORD"
                lTriggerCode = 27733

            Case "PMV7"
                'New PM code
                sFileName = "pmv7.ini"
                sPassword = "PMV7_DB_PASSWORD"
                lTriggerCode = 34259
        End Select
    End Sub

End Module
