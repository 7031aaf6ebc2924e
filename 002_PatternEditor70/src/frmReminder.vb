' A reminder dialog that applies the global skin on load, enlarging itself for the Metropolis
' skin. Any of its three buttons closes it and leaves that button's Tag, as an integer, in
' intMsgReturn. Its check box turns off the reminder named by udtReminders.Reminder and saves the
' configuration.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports PatternEditor70.modPEStructures
Imports Application = System.Windows.Forms.Application

Public Class frmReminder
  Private srcBtn As SimpleButton

  Private Sub frmReminder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

    Select Case udtGlobal.SkinName
      Case "Metropolis"
        ' Only Metropolis gets 40 more pixels of height and 25 of width; other skins keep the
        ' designed size.
        Height += 40
        Width += 25
    End Select

    ' set the form caption
    Text = "Reminder"
  End Sub

  Private Sub cmdButton0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn0.Click, btn1.Click, btn2.Click
    Application.DoEvents()
    Me.Hide()
    Me.srcBtn = CType(sender, SimpleButton)
    ' CInt needs a convertible Tag, so "2" gives 2; intMsgReturn keeps the value after the form is
    ' disposed below.
    intMsgReturn = CInt(Me.srcBtn.Tag)
    Me.Dispose()
  End Sub

  Private Sub chkShowReminder_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles chkShowReminder.CheckedChanged
    ' A ticked box means stop showing, so checking it stores False for the reminder.
    Dim blnBool As Boolean = Not chkShowReminder.Checked
    ' An unmatched Reminder value changes no flag, yet the configuration is still saved below.
    Select Case udtReminders.Reminder
      Case frmReminderTypes.frmRemSaveFiles ' = 1
        udtReminders.SaveFiles = blnBool
      Case frmReminderTypes.frmRemReviewSummary ' = 2
        udtReminders.ReviewSummary = blnBool
      Case frmReminderTypes.frmRemReviewGuideSheet ' = 4
        udtReminders.ReviewGuideSheet = blnBool
      Case frmReminderTypes.frmRemPrintNoSeams ' = 3
        udtReminders.PrintNoSeams = blnBool
      Case frmReminderTypes.frmRemAddNotes ' = 6
        udtReminders.AddNotes = blnBool
      Case frmReminderTypes.frmRemSetDefaults ' = 5
        udtReminders.SetDefaults = blnBool
      Case frmReminderTypes.frmRemCheckUpdate ' = 7
        udtReminders.CheckUpdate = blnBool
      Case frmReminderTypes.frmRemPrintMarks ' = 8
        udtReminders.PrintMarks = blnBool
      Case frmReminderTypes.frmRemPrintPDF ' = 9
        udtReminders.PrintPDF = blnBool
      Case frmReminderTypes.frmRemOn4 ' = 10
        udtReminders.RemOn4 = blnBool
      Case frmReminderTypes.frmRemOn5 ' = 11
        udtReminders.RemOn5 = blnBool
    End Select
    Settings.UpdateConfigSettings()
  End Sub
End Class
