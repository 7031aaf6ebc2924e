''' <summary>
''' Fills the reminder dialog's message from the pending reminder code, sets its buttons and icon by
''' style, shows it modally and returns the shared reply value.
''' </summary>
Module modReminders

    ''''''''''''''''REMINDER ROUTINES''''''''''''''''''''
    Friend Function Reminders(bStyle As Integer) As Integer

        ' Stays empty for reminder codes without a case, so the dialog then shows no text.
        Dim sMsg As String = ""

        Select Case udtReminders.Reminder
            Case 1
                sMsg = "Your style has not been saved.  Do you wish to save now?"
            Case 8
                sMsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 9
                sMsg = "You asked to be reminded to select your PDF driver for printing."
            Case 7
                sMsg = udtReminders.RemText1
            Case 10
                sMsg = udtReminders.RemText4
            Case 11
                sMsg = udtReminders.RemText5
        End Select

        ' Any style but 1 or 2 leaves button visibility as the last call set it.
        Select Case bStyle
            Case 1
                frmReminder.btn0.Visible = True
                frmReminder.btn1.Visible = False
                frmReminder.btn2.Visible = False
            Case 2
                frmReminder.btn0.Visible = False
                frmReminder.btn1.Visible = True
                frmReminder.btn2.Visible = True
        End Select

        ' bStyle doubles as the image index, so style 1 picks the list's second image.
        frmReminder.imgIcon.Image = frmReminder.imgList.Images.Item(bStyle)
        frmReminder.lblInfo.Text = sMsg
        frmReminder.ShowDialog()

        Return intMsgReturn

    End Function

End Module
