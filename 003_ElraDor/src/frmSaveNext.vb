' Shown after a style is saved, this dialog offers the next step: create another style, print,
' reopen the style in the catalog, email, launch the Pattern Editor or Yardage Calculator, go
' home, or exit. Most handlers set shared global flags such as gbSaveStyle, gbPrintStyle,
' gbOpenStyle and udtGlobal fields for the next form to read. They then dispose both this dialog
' and frmSave and call ShowForm with the name stored in gsFormFlag. The editor, calculator,
' create-style and exit paths write settings through UpdateSettings and UpdateConfigSettings
' first.
Imports DevExpress.XtraEditors

Public Class frmSaveNext
    Dim iResponse As Integer = 0
    Dim sMsg As String = ""
    ''' <summary>
    ''' True only while Load runs; it is reset in the Finally block so it clears even when loading
    ''' throws.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Private Sub frmSaveNext_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Help is keyed to this form's name while the dialog is up.
            gsHelpFlag = Me.Name
            UnloadPrevFormLoaded()

        Catch ex As Exception
            Dim Procedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Procedure, ex)
        Finally
            ' Set in Finally so the dialog stays above other windows even if the skin or the
            ' unload step fails.
            Me.TopMost = True
            bIsLoading = False
        End Try

    End Sub

    Private Sub btnSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSE.Click
        ' Clears the save mode, closes both save dialogs and persists settings before reopening
        ' the create-style form chosen by GetFormNameForCreateStyle.
        gbSaveStyle = False
        Me.Dispose()
        frmSave.Dispose()


        UpdateSettings()
        UpdateConfigSettings()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Check reminders that are turned on and not hidden. Only cycle once per saved style.

        'Document Your Patterns.

        If udtReminders.RemShow1 = 0 And udtReminders.RemOn1 Then
            ' Each of the five reminders fires only when its RemShow value is 0 and its RemOn flag
            ' is set. Reminder codes 12 to 16 go with reminders 1 to 5 in order, so up to five
            ' prompts can appear in a row before printing.
            udtReminders.Reminder = 12
            iResponse = Reminders(1)
        End If

        'Save Style in the System Folder.

        If udtReminders.RemShow2 = 0 And udtReminders.RemOn2 Then
            udtReminders.Reminder = 13
            iResponse = Reminders(1)
        End If

        'Verify Pattern and Yardage are grain line up and positioned properly.

        If udtReminders.RemShow3 = 0 And udtReminders.RemOn3 Then
            udtReminders.Reminder = 14
            iResponse = Reminders(1)
        End If

        'Provide Clear Instructions in Checklist.

        If udtReminders.RemShow4 = 0 And udtReminders.RemOn4 Then
            udtReminders.Reminder = 15
            iResponse = Reminders(1)
        End If

        'Check the Yardage Calculator Setup tab again, the Layout tab, and the Pattern Editor.

        If udtReminders.RemShow5 = 0 And udtReminders.RemOn5 Then
            udtReminders.Reminder = 16
            iResponse = Reminders(1)
        End If

        'close any forms that may be open
        HideForm()

        ' Keeps the name of the form that was current before gsFormFlag switches to frmPrint.
        gsPrevFormLoadedFlag = gsFormFlag
        'load the Print form
        gbPrintStyle = True
        ' Only the print mode stays on, so the save and open flags are cleared.
        gbSaveStyle = False
        gbOpenStyle = False

        Me.Dispose()
        frmSave.Dispose()

        gsFormFlag = "frmPrint"
        ShowForm(gsFormFlag)

    End Sub

    Private Sub btnOpenStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenStyle.Click
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        gbOpenWithStyle = True
        ' Passes the just-saved style name to the catalog through gbOpenWithStyle and
        ' gsOpenStyleName.
        gsOpenStyleName = udtStyle.StyleName
        UnloadPrevFormLoaded()
        Me.Dispose()
        frmSave.Dispose()

        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)

    End Sub

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        frmSave.Dispose()
        Me.Dispose()

        gsSendFlag = "frmSummary"
        ' ShowDialog blocks until the email form closes, and only then is the create-style form
        ' shown again.
        frmEmail.ShowDialog()

        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)

    End Sub

    Private Sub btnPE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPE.Click
        Try
            gbSaveStyle = False
            udtGlobal.OpenPE = True
            udtGlobal.OpenYC = False
            ' Builds the folder as the system path, then \Patterns\, then the garment type folder,
            ' with a trailing backslash.
            udtGlobal.LastSavePath = gsSystemPath + "\Patterns\" + GetGarmentTypeForSave(giGarmentType) + "\"

            ' Outside retail mode a fixed demo style is opened instead of the saved one. Only
            ' retail mode checks for a running editor, and it exits early with a message, leaving
            ' this dialog open.
            Select Case gbRetailMode
                Case False
                    udtGlobal.OpenStyleName = "PEDemo_Blouse"
                Case True
                    udtGlobal.OpenStyleName = udtStyle.StyleName
                    If CheckIfRunning("PatternEditor70") Then
                        sMsg = "The Pattern Editor is already open.  Close the Pattern Editor before trying to open this file."
                        CustomBox(sMsg, 1)
                        Exit Sub
                    End If
            End Select
            ' Settings are written before the editor starts, so the udtGlobal values set above are
            ' already persisted at launch.
            UpdateSettings()
            UpdateConfigSettings()

            ' If the executable is absent nothing is launched, but the dialog still closes and the
            ' create-style form is shown.
            If System.IO.File.Exists(gsSystemPath & "\PatternEditor70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\PatternEditor70.exe"))
            End If

            Me.Dispose()
            frmSave.Dispose()

            gsFormFlag = GetFormNameForCreateStyle()
            ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim Procedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Procedure, ex)
        End Try
    End Sub

    Private Sub btnYC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYC.Click
        Try
            udtGlobal.OpenPE = False
            udtGlobal.OpenYC = True
            udtGlobal.LastSavePath = gsSystemPath + "\Patterns\" + GetGarmentTypeForSave(giGarmentType) + "\"

            ' Same flow as the Pattern Editor button but for the Yardage Calculator, with its own
            ' demo name and process check.
            Select Case gbRetailMode
                Case False
                    udtGlobal.OpenStyleName = "YCDemoBlouse"
                Case True
                    udtGlobal.OpenStyleName = udtStyle.StyleName
                    If CheckIfRunning("Yardage70") Then
                        sMsg = "The Yardage Calculator is already open.  Close the Yardage Calculator before trying to open this layout."
                        CustomBox(sMsg, 1)
                        Exit Sub
                    End If
            End Select
            UpdateSettings()
            UpdateConfigSettings()

            If System.IO.File.Exists(gsSystemPath & "\Yardage70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\Yardage70.exe"))
            End If

            Me.Dispose()
            frmSave.Dispose()

            gsFormFlag = GetFormNameForCreateStyle()
            ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim Procedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Procedure, ex)
        End Try
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        'Must unload other forms that may be open.

        frmWelcome.MdiParent = frmMain
        ' The welcome form is shown as an MDI child of frmMain before both save dialogs are
        ' disposed.
        frmWelcome.Show()
        Me.Dispose()
        frmSave.Dispose()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' The main window state is captured first so it is saved along with the other
            ' settings.
            udtGlobal.WindowState = frmMain.WindowState
            'close any open child forms and write properties
            'Then save the user settings to the ini file.
            If gbShowHelp = True Then
                frmHelp.Close()
            End If

            UpdateSettings()
            UpdateConfigSettings()
            ' Temporary files are removed only after settings are written. End in the Finally
            ' block stops the application even when saving fails, and the error is logged without
            ' a dialog.
            KillTempFiles()

        Catch ex As Exception
            Dim Procedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(Procedure, ex)
        Finally
            End
        End Try
    End Sub
End Class
