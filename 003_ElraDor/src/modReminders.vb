''' <summary>
''' Shows frmReminder with a message chosen from global state and returns the user's answer. If
''' gbShowSystemMessage is set, giSystemMessage picks one of four fixed notes. Otherwise
''' udtReminders.Reminder picks a prompt, and numbers 12 to 16 take their text from
''' udtReminders.RemText1 to RemText5. bStyle sets the visible buttons and the icon, and the result
''' is intMsgReturn as it stands after the modal dialog closes.
''' </summary>
Module modReminders

   ''' <summary>
   ''' bStyle 1 shows only btn0, and 2 shows btn1 and btn2. Any other value leaves the buttons as an
   ''' earlier call set them, though it still selects an icon.
   ''' </summary>
   Friend Function Reminders(ByVal bStyle As Integer) As Integer

      Dim sRemText As String = ""
      Dim sGType As String

      ' Only reminder 5 uses the garment type name, but it is looked up on every call.
      sGType = GetGarmentType(giGarmentType)

      If gbShowSystemMessage Then
         ' A message number matched by no Case leaves sRemText empty, so the dialog shows a blank
         ' label.
         Select Case giSystemMessage
            Case 1
               sRemText = "Edits made on this screen are for evaluation purposes only.  They are not saved once you leave this screen."
            Case 3
               sRemText = "The style sketches on this screen are an approximation only.  Some style options will not be displayed in the sketches.  Changes to fit and design ettings do not affect the sketches."
            Case 2
               sRemText = "Touch screen mode is currently off.  Some tools are disabled."
            Case 4
               sRemText = "For detailed information on this screen, click the Show Me button on the top toolbar."
         End Select
      Else
         Select Case udtReminders.Reminder
            Case 1
               sRemText = "Your style has not been saved.  Do you wish to save now?"
            Case 2
               sRemText = "You have not reviewed your Style Summary.  Would you like to do so now?"
            Case 3
               sRemText = "Seam allowances are set to zero.  Do you want to print this style?"
            Case 4
               sRemText = "You have not reviewed your Guide Sheet.  Would you like to do so now?"
            Case 8
               sRemText = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 6
               sRemText = "Custom notes have not been added to this measurement chart."
            Case 10
               sRemText = "Remember to take the optional measurements and data."
            Case 5
               sRemText = sGType + " fitting and design defaults have not been set for " + gsFirstName & " " & gsLastName + "  To set defaults, choose Defaults on the garment screen toolbar."
            Case 7
               sRemText = "There is an update available for this program."
            Case 9
               sRemText = "You asked to be reminded to select your PDF driver for printing."
            Case 11
               sRemText = "You asked to be reminded to check for new collections."
            Case 12
               sRemText = udtReminders.RemText1
            Case 13
               sRemText = udtReminders.RemText2
            Case 14
               sRemText = udtReminders.RemText3
            Case 15
               sRemText = udtReminders.RemText4
            Case 16
               sRemText = udtReminders.RemText5
         End Select
      End If

      Select Case bStyle
         Case 1
            'just and ok
            frmReminder.btn0.Visible = True
            frmReminder.btn1.Visible = False
            frmReminder.btn2.Visible = False
         Case 2
            'yes or no
            frmReminder.btn0.Visible = False
            frmReminder.btn1.Visible = True
            frmReminder.btn2.Visible = True
      End Select

      ' bStyle indexes imgList directly, so 1 and 2 select its second and third images; an index
      ' past the list throws, with no handler here.
      frmReminder.imgIcon.Image = frmReminder.imgList.Images(bStyle)
      frmReminder.lblInfo.Text = sRemText

      ' ShowDialog blocks until the form closes; only then is intMsgReturn read.
      frmReminder.ShowDialog()

      Reminders = intMsgReturn

   End Function

End Module
