' Shows a reminder dialog in the global skin and stores the clicked button's result in the shared
' intMsgReturn. It also lets the user turn off the current reminder, saving that choice with
' UpdateConfigSettings.
Imports DevExpress.XtraEditors

Public Class frmReminder
    Private srcBtn As SimpleButton

    Private Sub frmReminder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
      Text = "Reminder"
    End Sub

    Private Sub cmdButton0_Click(sender As Object, e As EventArgs) Handles btn2.Click, btn1.Click, btn0.Click
      Application.DoEvents()

      Hide()

      ' All three buttons share this handler, and each button's Tag must hold a number for CInt.
      srcBtn = sender
      intMsgReturn = CInt(srcBtn.Tag)

      Dispose()
    End Sub

    Private Sub chkShowReminder_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowReminder.CheckedChanged
      ' A checked box means "don't show again", so the stored flag is inverted.
      Dim bShowReminder As Boolean = Not chkShowReminder.Checked

      ' Reminder chooses the flag; for example, 3 sets PrintNoSeams, while an unlisted value such
      ' as 5 changes nothing but still saves settings.
      Select Case udtReminders.Reminder
        Case 1
          udtReminders.SaveFiles = bShowReminder
        Case 2
          udtReminders.ReviewSummary = bShowReminder
        Case 4
          udtReminders.ReviewGuideSheet = bShowReminder
        Case 3
          udtReminders.PrintNoSeams = bShowReminder
        Case 6
          udtReminders.AddNotes = bShowReminder
        Case 7
          udtReminders.CheckUpdate = bShowReminder
        Case 8
          udtReminders.PrintMarks = bShowReminder
        Case 9
          udtReminders.PrintPDF = bShowReminder
        Case 10
          udtReminders.RemOn4 = bShowReminder
        Case 11
          udtReminders.RemOn5 = bShowReminder
      End Select

      Call UpdateConfigSettings()
    End Sub
  End Class
