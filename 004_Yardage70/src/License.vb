' Works out which edition is installed from the ini file in the system folder, builds the charts
' connection string from that edition's password, prepares skins, culture and settings, then picks
' retail or evaluation mode before showing the main form. GetCodes reads udtGlobal.Program and
' fills the file name, password and code through ByRef arguments, so Program must be set before it
' is called. The licence check reads gsChartsData and the loaded settings, so these steps must
' stay in this order.
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing
Imports System.IO

Module License
    ''' <summary>
    ''' An exception in any setup step goes to GeneralError and ends the sequence, so the main form
    ''' is not shown.
    ''' </summary>
    Friend Sub StartProgram()

        ' Starts normal sequence of the program
        Dim RetailLicense As Boolean = True
        Dim GlobalAlpha As Boolean = False
        Dim sFileName As String = ""
        Dim lTriggerCode As Integer = 0
        Dim sPassword As String = ""

        Try

            gbReleaseMode = True

            'Determine which program is installed
            If File.Exists(gsSystemPath + "\PMB7.ini") Then
                udtGlobal.Program = "PMB7"
            ElseIf File.Exists(gsSystemPath + "\JALTELIX7.ini") Then
                udtGlobal.Program = "JALTELIX7"
            ElseIf File.Exists(gsSystemPath + "\PMC7.ini") Then
                udtGlobal.Program = "PMC7"
            ElseIf File.Exists(gsSystemPath + "\PMT7.ini") Then
                udtGlobal.Program = "PMT7"
            ElseIf File.Exists(gsSystemPath + "\PMV7.ini") Then
                udtGlobal.Program = "PMV7"
            ElseIf File.Exists(gsSystemPath + "\WTD7.ini") Then
                udtGlobal.Program = "WTD7"
            ElseIf File.Exists(gsSystemPath + "\CV7.ini") Then
                udtGlobal.Program = "CV7"
            End If

            'Set the chart data string
            GetCodes(sFileName, sPassword, lTriggerCode)
            ' GetCodes must run first because it supplies the password. For JALTELIX7 this points at
            ' Databases\JALTELIX7Charts.sdf. LoadLicenseRecord reads this string later, so it must be
            ' set before the licence check.
            gsChartsData = "Data Source=" + gsSystemPath + "\Databases\" & udtGlobal.Program & "Charts.sdf;Password=" + sPassword + ";"

            'Initialize the DevExpress Pro Suite Component
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.Skins.SkinManager.EnableFormSkinsIfNotVista()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            ' Sets currency symbol to US Dollars no matter what Windows changes the setting to
            GetCurrentCulture()

            'Loads system configuration files
            LoadSettings()
            LoadConfigSettings()

            'Sets the program title and checks the status of the evaluation
            Try
                ' sFileName is a bare name such as "pmb7.ini", so File.Exists resolves it against
                ' the current working directory, while LoadLicenseRecord opens the file under
                ' gsSystemPath.
                If File.Exists(sFileName) = True Then
                    RetailLicense = LoadLicenseRecord()
                Else
                    RetailLicense = False
                End If

                gbRetailMode = RetailLicense

                ' The suffix is added to the title set by GetCodes, so an evaluation copy of PMB7
                ' shows "PatternMaster Yardage Calculator v7 - Evaluation".
                Select Case gbRetailMode
                    Case False
                        udtGlobal.ProgramTitle = udtGlobal.ProgramTitle + " Yardage Calculator v7 - Evaluation"
                    Case True
                        udtGlobal.ProgramTitle = udtGlobal.ProgramTitle + " Yardage Calculator v7"
                End Select

                'Loads the main menu form
                frmYardageMain.Show()

            Catch exError As Exception

                GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, exError)

            End Try

        Catch exError As Exception

            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, exError)

        End Try

    End Sub
    ''' <summary>
    ''' The title starts as PatternMaster, and only WTD7 and CV7 replace it. An unmatched Program
    ''' leaves all three ByRef arguments as the caller passed them.
    ''' </summary>
    Friend Sub GetCodes(ByRef sFileName As String, ByRef sPassword As String, ByRef lTriggerCode As Integer)
        udtGlobal.ProgramTitle = "PatternMaster"
        Select Case udtGlobal.Program
            Case "PMB7"
                sFileName = "pmb7.ini"
                sPassword = "<PMB7_DATABASE_PASSWORD>"
                lTriggerCode = 27141
            Case "JALTELIX7"
                sFileName = "jaltelix7.ini"
                sPassword = "<JALTELIX7_DATABASE_PASSWORD>"
                lTriggerCode = 33588
            Case "PMC7"
                sFileName = "pmc7.ini"
                sPassword = "<PMC7_DATABASE_PASSWORD>"
                lTriggerCode = 32821
            Case "PMT7"
                sFileName = "pmt7.ini"
                sPassword = "<PMT7_DATABASE_PASSWORD>"
                lTriggerCode = 27733
            Case "PMV7"
                sFileName = "pmv7.ini"
                sPassword = "<PMV7_DATABASE_PASSWORD>"
                lTriggerCode = 34259
            Case "WTD7"
                udtGlobal.ProgramTitle = "Meadowbrook Figures"
                sFileName = "wtd7.ini"
                sPassword = "<PMC7_DATABASE_PASSWORD>"
                lTriggerCode = 65241  'Trigger code 
            Case "CV7"
                udtGlobal.ProgramTitle = "Collections Viewer"
                sFileName = "cv7.ini"
                sPassword = "<CV7_DATABASE_PASSWORD>"
                lTriggerCode = 65411
        End Select

    End Sub
End Module
