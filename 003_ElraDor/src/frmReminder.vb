' Shows a reminder dialog styled with the global skin. Clicking any of its three buttons records
' that button's Tag in intMsgReturn and disposes the form. Toggling the checkbox stores the
' opposite of its checked state in whichever udtReminders flag udtReminders.Reminder selects, then
' saves the configuration.
Imports DevExpress.XtraBars

Public Class frmReminder
    Private srcBtn As DevExpress.XtraEditors.SimpleButton

    Private Sub frmReminder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Me.Text = "Reminder"
    End Sub
    Private Sub cmdButton0_Click(sender As Object, e As EventArgs) Handles btn1.Click, btn2.Click, btn0.Click
        System.Windows.Forms.Application.DoEvents()
        Hide()
        srcBtn = sender
        ' The clicked button's Tag becomes the return value, so the buttons are told apart only by
        ' their Tag values.
        intMsgReturn = srcBtn.Tag
        Dispose()
    End Sub

    Private Sub chkShowReminder_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowReminder.CheckedChanged
        ' A checked box stores False; for example, checking it while Reminder is 2 sets
        ' ReviewSummary to False.
        Dim bln As Boolean = Not (chkShowReminder.Checked)

        'Set value in udtReminders depending on UDTRemind
        Select Case udtReminders.Reminder
            Case 1
                udtReminders.SaveFiles = bln
            Case 2
                udtReminders.ReviewSummary = bln
            Case 4
                udtReminders.ReviewGuideSheet = bln
            Case 3
                udtReminders.PrintNoSeams = bln
            Case 6
                udtReminders.AddNotes = bln
            Case 10
                udtReminders.TakeMeas = bln
            Case 5
                udtReminders.SetFitDefaults = bln
            Case 7
                udtReminders.CheckUpdate = bln
            Case 8
                udtReminders.PrintMarks = bln
            Case 9
                udtReminders.PrintPDF = bln
            Case 11
                udtReminders.NewCollections = bln
            Case 12
                udtReminders.RemOn1 = bln
            Case 13
                udtReminders.RemOn2 = bln
            Case 14
                udtReminders.RemOn3 = bln
            Case 15
                udtReminders.RemOn4 = bln
            Case 16
                udtReminders.RemOn5 = bln
        End Select

        ' This also runs when no Case matches, for example Reminder 0, which leaves every flag
        ' unchanged.
        Call UpdateConfigSettings()
    End Sub
End Class
