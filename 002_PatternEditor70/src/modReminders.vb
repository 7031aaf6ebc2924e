''' <summary>
''' Shows the modal reminder form with text chosen by udtReminders.Reminder: fixed wording for 1, 8
''' and 9, the stored RemText fields for 7, 10 and 11, and an empty label otherwise. bStyle 1 shows
''' only btn0, 2 shows btn1 and btn2, and also picks the icon. The shared intMsgReturn value is
''' returned once the dialog closes.
''' </summary>
Module modReminders
   Friend Function Reminders(ByVal bStyle As Integer) As Integer
      Dim sWords As String

      sWords = ""

      Select Case udtReminders.Reminder
         Case 1
            sWords = "Your style has not been saved.  Do you wish to save now?"
         Case 8
            sWords = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
         Case 9
            sWords = "You asked to be reminded to select your PDF driver for printing."
         Case 7
            sWords = udtReminders.RemText1
         Case 10
            sWords = udtReminders.RemText4
         Case 11
            sWords = udtReminders.RemText5
      End Select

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

      frmReminder.imgIcon.Image = frmReminder.imgList.Images(bStyle)
      frmReminder.lblInfo.Text = sWords

      frmReminder.ShowDialog()

      Return intMsgReturn

   End Function

End Module
