' Finds an older installation folder for the current program variant, picks the charts database to
' import from, and hands the upgrade to modUpgrade.BeginUpgrade. Load probes fixed folders chosen
' by udtGlobal.ProgramFlag, preferring version 6 over 5, and stores the version in
' udtGlobal.iVersionFrom. The Upgrade click combines that version and flag with the folder in
' txtFolder to find the source file. It then writes connection strings into shared globals
' (gsChartsFrom, gsChartsTo, gsPhotosTo), which BeginUpgrade reads. Those globals must be set
' before BeginUpgrade is called.
Imports System.IO

Public Class frmUpgrade

    ''' <summary>
    ''' True from construction until Load has finished its setup.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' sMsg and iResponse are shared by the handlers; they hold the last CustomBox text and its
    ''' result.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private Sub frmUpgrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sChartsFrom As String = ""

        bIsLoading = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' Each flag probes its version 6 folder first, then version 5. If neither exists, gsPMPath
        ' and iVersionFrom keep their earlier values, but the button is still enabled. A flag
        ' outside 1 to 5 leaves both txtFolder and the button untouched. For example, flag 4 with
        ' both folders present selects the version 6 folder and sets iVersionFrom to 6.
        Select Case udtGlobal.ProgramFlag
            Case Is = 1
                If Directory.Exists("C:\PMBoutique6") Then
                    gsPMPath = "C:\PMBoutique6"
                    udtGlobal.iVersionFrom = 6
                ElseIf Directory.Exists("C:\PMBoutique5") Then
                    gsPMPath = "C:\PMBoutique5"
                    udtGlobal.iVersionFrom = 5
                End If
                txtFolder.Text = gsPMPath
                btnUpgrade.Enabled = True
            Case Is = 2
                If Directory.Exists("C:\PMChildsPlay6") Then
                    gsPMPath = "C:\PMChildsPlay6"
                    udtGlobal.iVersionFrom = 6
                ElseIf Directory.Exists("C:\PMChildsPlay5") Then
                    gsPMPath = "C:\PMChildsPlay5"
                    udtGlobal.iVersionFrom = 5
                End If
                txtFolder.Text = gsPMPath
                btnUpgrade.Enabled = True
            Case Is = 5
                If Directory.Exists("C:\DorriNor6") Then
                    gsPMPath = "C:\DorriNor6"
                    udtGlobal.iVersionFrom = 6
                ElseIf Directory.Exists("C:\DorriNor5") Then
                    gsPMPath = "C:\DorriNor5"
                    udtGlobal.iVersionFrom = 5
                End If
                txtFolder.Text = gsPMPath
                btnUpgrade.Enabled = True
            Case Is = 3
                If Directory.Exists("C:\PMTailorMade6") Then
                    gsPMPath = "C:\PMTailorMade6"
                    udtGlobal.iVersionFrom = 6
                ElseIf Directory.Exists("C:\PMTailorMade5") Then
                    gsPMPath = "C:\PMTailorMade5"
                    udtGlobal.iVersionFrom = 5
                End If
                txtFolder.Text = gsPMPath
                btnUpgrade.Enabled = True
            Case Is = 4
                If Directory.Exists("C:\PMCurves6") Then
                    gsPMPath = "C:\PMCurves6"
                    udtGlobal.iVersionFrom = 6
                ElseIf Directory.Exists("C:\PMCurves5") Then
                    gsPMPath = "C:\PMCurves5"
                    udtGlobal.iVersionFrom = 5
                End If
                txtFolder.Text = gsPMPath
                btnUpgrade.Enabled = True
        End Select

        ' Sets all six UpgradeItem entries, 0 through 5, to True before loading is marked
        ' finished.
        UpgradeItem(0) = True
        UpgradeItem(1) = True
        UpgradeItem(2) = True
        UpgradeItem(3) = True
        UpgradeItem(4) = True
        UpgradeItem(5) = True

        bIsLoading = False
    End Sub

    Private Sub btnUpgrade_Click(sender As Object, e As EventArgs) Handles btnUpgrade.Click
        ' There are two candidate locations, the chosen folder itself and its Databases subfolder.
        Dim sBackupAndPaths As String = txtFolder.Text & "\Databases\"
        Dim sXMLBackupAndPaths As String = txtFolder.Text & "\"
        Dim sChartsFrom As String = ""
        Dim sFoundPath As String = ""
        Dim bChartsFile As Boolean = False
        Dim sInvalidDir As String = ""
        Dim sChartsCode As String = ""

        ' The text box value replaces gsPMPath, so a folder typed or browsed after Load is the one
        ' that gets used.
        giProgramVersion = udtGlobal.iVersionFrom
        gsPMPath = txtFolder.Text

        ' The file name depends on both version and flag, and version 6 names carry the digit. If
        ' the version is neither 5 nor 6, sChartsFrom stays empty. File.Exists then tests a folder
        ' path, which fails, and the Case Else message is shown.
        Select Case udtGlobal.iVersionFrom
            Case Is = 6
                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        sChartsFrom = "PMB6Charts.sdf"
                    Case Is = 2
                        sChartsFrom = "PMC6Charts.sdf"
                    Case Is = 5
                        sChartsFrom = "JALTELIX6Charts.sdf"
                    Case Is = 3
                        sChartsFrom = "PMT6Charts.sdf"
                    Case Is = 4
                        sChartsFrom = "PMV6Charts.sdf"
                End Select
            Case Is = 5
                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        sChartsFrom = "PMBCharts.sdf"
                    Case Is = 2
                        sChartsFrom = "PMCCharts.sdf"
                    Case Is = 5
                        sChartsFrom = "JALTELIXCharts.sdf"
                    Case Is = 3
                        sChartsFrom = "PMTCharts.sdf"
                    Case Is = 4
                        sChartsFrom = "PMVCharts.sdf"
                End Select
        End Select

        ' The folder root is checked first. For example, with root C:\PMCurves6, version 6 and
        ' flag 4, the code tests C:\PMCurves6\PMV6Charts.sdf and then
        ' C:\PMCurves6\Databases\PMV6Charts.sdf.
        If File.Exists(sXMLBackupAndPaths & sChartsFrom) Then
            sFoundPath = sXMLBackupAndPaths
            bChartsFile = True
        ElseIf File.Exists(sBackupAndPaths & sChartsFrom) Then
            sFoundPath = sBackupAndPaths
            bChartsFile = True
        End If

        If bChartsFile Then
            ' This string has no password yet. For version 6 it is replaced below, so only a
            ' version 5 import reads from the found location.
            gsChartsFrom = "Data Source=" & sFoundPath & sChartsFrom
        Else
            ' Every branch shows a message and exits, so nothing further runs without the source
            ' file. With version 5 or 6 and an unknown flag, sInvalidDir stays empty and only the
            ' closing sentence appears.
            Select Case udtGlobal.iVersionFrom
                Case Is = 6
                    Select Case udtGlobal.ProgramFlag
                        Case Is = 1
                            sInvalidDir = "PatternMaster Boutique v6 can import only from PMB6Charts.sdf. This file could not be find in the selected location."
                        Case Is = 2
                            sInvalidDir = "PatternMaster Child's Play v6 can only import from PMC6Charts.sdf. This file could not be find in the selected location."
                        Case Is = 5
                            sInvalidDir = "PatternMaster Knits v6 can only import from JALTELIX6Charts.sdf. This file could not be find in the selected location."
                        Case Is = 3
                            sInvalidDir = "PatternMaster Tailor Made v6 can only import from PMT6Charts.sdf. This file could not be find in the selected location."
                        Case Is = 4
                            sInvalidDir = "PatternMasterCurves v6 can only import from PMV6Charts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sInvalidDir & "  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Case Is = 5
                    Select Case udtGlobal.ProgramFlag
                        Case Is = 1
                            sInvalidDir = "PatternMaster Boutique v5 can import only from PMBCharts.sdf. This file could not be find in the selected location."
                        Case Is = 2
                            sInvalidDir = "PatternMaster Child's Play v5 can only import from PMCCharts.sdf. This file could not be find in the selected location."
                        Case Is = 5
                            sInvalidDir = "PatternMaster Knits v5 can only import from JALTELIXCharts.sdf. This file could not be find in the selected location."
                        Case Is = 3
                            sInvalidDir = "PatternMaster Tailor Made v5 can only import from PMTCharts.sdf. This file could not be find in the selected location."
                        Case Is = 4
                            sInvalidDir = "PatternMasterCurves v5 can only import from PMVCharts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sInvalidDir & "  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Case Else
                    sMsg = "A valid import file could not be found.  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
            End Select
        End If

        sMsg = "This process may take several minutes.  Press Yes to continue."
        ' Only a CustomBox result of 2 starts the upgrade. Any other result leaves the form
        ' unchanged.
        iResponse = CustomBox(sMsg, 2)

        If iResponse = 2 Then
            ProgressBar1.Visible = True
            Me.Cursor = Cursors.WaitCursor

            'start upgrade
            ' sChartsCode is passed to GetCodes and is used right after as the database
            ' password.
            GetCodes(sChartsCode)
            If udtGlobal.iVersionFrom = 6 Then
                ' Version 6 reads from the copy under gsSystemPath\Backup\Databases; the found
                ' folder only confirmed that the file exists.
                gsChartsFrom = "Data Source=" & gsSystemPath & "\Backup\Databases\" & sChartsFrom & ";Password=" & sChartsCode & ";"
            End If
            ' The destination file name is udtGlobal.Program followed by Charts.sdf, under the
            ' system Databases folder, and it uses the same password as the source.
            gsChartsTo = "Data Source=" & gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts.sdf;Password=" & sChartsCode & ";"
            ' The photos connection string ends with whatever gsChartsExt holds.
            gsPhotosTo = "Data Source=" & gsSystemPath & "\Databases\PM7Photos" & gsChartsExt

            ' BeginUpgrade runs synchronously on the form's thread and works from the globals set
            ' just above.
            modUpgrade.BeginUpgrade()

            ' The cursor is restored once BeginUpgrade returns, while the progress bar stays
            ' visible.
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Any exception from Application.Exit is logged without a dialog. The End in Finally then
        ' stops the process whether or not Exit succeeded.
        Try
            Application.Exit()
        Catch ex As Exception
            Dim sMthdName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sMthdName, ex)
        Finally
            End
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        ' The browse dialog is modal, and the upgrade reads txtFolder only when Upgrade is
        ' clicked.
        frmBrowse.ShowDialog()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' The help form is shown modally, which blocks this form until it closes.
        frmHelp.ShowDialog()
    End Sub

End Class
