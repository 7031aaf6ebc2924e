' Collects a user's contact details, license and system information and pasted error text on a
' support form, then delivers them as a support report. On load the form checks for an internet
' connection and stores the result in the global gbInternetConnection, which later picks the
' delivery path. SendSupportTicket validates the contact fields, copies the error log under a
' name-suffixed file and mails an HTML report over SMTP with that copy attached. If there is no
' connection, or sending throws, CreateSupportEmail instead writes a plain-text report to
' TechSupport.txt and opens it so the user can send it by hand.
Imports System.Net.Mail
Imports DevExpress.LookAndFeel

Public Class frmTechSupport
    ''' <summary>
    ''' These fields are overwritten from the text boxes just before each report is built, so they
    ''' carry nothing from one send to the next.
    ''' </summary>
    Private sRegOwner As String = ""
    Private sTelephone As String = ""
    Private sZipCode As String = ""
    ''' <summary>
    ''' sMsg and iResponse serve as scratch space for every CustomBox prompt; the returned value is
    ''' stored, but no branch reads it.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sVersion As String = ""
    Private sUpdate As String = ""
    Private sErrors As String = ""
    Private sComments As String = ""

    Private Sub frmSupport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' The connection result is cached globally here and read later by SendSupportTicket, so a
        ' connection that changes while the form is open does not change the chosen path.
        gbInternetConnection = IsConnectionAvailable()

        Me.Text = udtGlobal.ProgramShortName & " Technical Support Report"

        ' The true branch is empty: the user is only warned when no connection was found, and the
        ' form stays open so the report can still be saved to a file.
        If gbInternetConnection Then
        Else
            sMsg = "An internet connection was not found.  If this computer can be connected to the internet, you need to connect first and then try sending this report."
            iResponse = CustomBox(sMsg, 1)

        End If

        ' Each global contact value is copied only when it is non-empty, so otherwise the text box
        ' keeps its existing text.
        If udtGlobal.Name <> "" Then txtName.Text = udtGlobal.Name
        If udtGlobal.Telephone <> "" Then txtTelephone.Text = udtGlobal.Telephone
        If udtGlobal.Email <> "" Then txtEmail.Text = udtGlobal.Email
        txtVersion.Text = udtGlobal.ProgramShortName
        ' The product key is the license ID and password joined by a hyphen, e.g. ID 1234 and
        ' password AB gives "1234-AB"; this text goes into both report formats.
        txtLicenseID.Text = udtGlobal.LicenseID.ToString & "-" & udtGlobal.LicensePW
        txtWindowsVersion.Text = gsWinVer
        txtLastUpdate.Text = udtGlobal.LastUpdate

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()

    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.ItemClick

        ' The log opens with the shell's default handler only when it exists; a missing log is
        ' ignored without a message.
        If System.IO.File.Exists(gsSystemPath & "\error.txt") Then
            System.Diagnostics.Process.Start(gsSystemPath & "\error.txt")
        End If

    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click

        ' Replaces whatever was typed; Clipboard.GetText yields an empty string when the clipboard
        ' holds no text.
        txtErrors.Text = Clipboard.GetText

    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.ItemClick

        SendSupportTicket()

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        Me.Dispose()

    End Sub

    Private Sub SendSupportTicket()

        Dim sEmailBody As String = ""
        Dim sEmail As String = ""
        Dim sTrackingEmail As String = ""
        Dim sResponseEmail As String = ""
        Dim sHTML As String = ""
        Dim sMessagesFile As String = ""
        Dim sLogFile As String = ""
        Dim sSourceFile As String = ""
        Dim sDestinationFile As String = ""

        ' Lets pending UI messages be processed before the blocking validation, file and network
        ' work starts.
        System.Windows.Forms.Application.DoEvents()

        ' Fields are validated here only when connected; the offline path goes straight to
        ' CreateSupportEmail, which runs its own checks.
        If gbInternetConnection = True Then

            If txtEmail.Text = "" Then
                sMsg = "Please enter your email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            sEmail = txtEmail.Text

            ' Any failed check shows a prompt and returns before any file is touched or mail is
            ' built.
            If IsValidEmailFormat(sEmail) = False Then
                sMsg = "Please enter a valid email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtTelephone.Text = "" Then
                sMsg = "Please enter your telephone number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
        End If

        sRegOwner = txtName.Text
        sTelephone = txtTelephone.Text
        sEmail = txtEmail.Text
        sVersion = txtVersion.Text
        sUpdate = txtLastUpdate.Text
        sErrors = txtErrors.Text
        sComments = txtComments.Text

        sLogFile = gsSystemPath & "\error.txt"

        If System.IO.File.Exists(sLogFile) Then
            ' The copy is named after the typed name, e.g. name "Ann" gives error_Ann.txt in the
            ' system folder; deleting and then copying with overwrite leaves a fresh copy of the
            ' current log.
            sDestinationFile = gsSystemPath & "\error_" & txtName.Text & ".txt"
        End If

        If System.IO.File.Exists(sDestinationFile) Then
            System.IO.File.Delete(sDestinationFile)
        End If

        If System.IO.File.Exists(sLogFile) Then
            System.IO.File.Copy(sLogFile, sDestinationFile, True)
        End If

        sSourceFile = gsSystemPath & "\messages.txt"

        If System.IO.File.Exists(sSourceFile) Then
            ' messages.txt is copied the same way, e.g. to messages_Ann.txt.
            sMessagesFile = gsSystemPath & "\messages_" & txtName.Text & ".txt"
        End If

        If System.IO.File.Exists(sMessagesFile) Then
            System.IO.File.Delete(sMessagesFile)
        End If

        If System.IO.File.Exists(sSourceFile) Then
            System.IO.File.Copy(sSourceFile, sMessagesFile, True)
        End If

        If gbInternetConnection = True Then
            Try
                ' The wait cursor is restored in Finally, whether the send succeeds or falls back.
                Me.Cursor = Cursors.WaitCursor


                ' The HTML body is built from lines ending in <br />, with the user's text
                ' concatenated as entered; the error and comment sections appear only when
                ' non-empty, each followed by a blank line.
                sHTML = "Date: " & Today.ToShortDateString & "<br />"
                sHTML = sHTML & "  Registered Owner: " & sRegOwner & "<br />"
                sHTML = sHTML & "  Telephone: " & sTelephone & "<br />"
                sHTML = sHTML & "  Email: " & sEmail & "<br />"
                sHTML = sHTML & "  Product Key: " & txtLicenseID.Text & "<br />"
                sHTML = sHTML & "  Windows Version: " & gsWinVer & "<br />"
                sHTML = sHTML & udtGlobal.ProgramTitle & "<br />"
                sHTML = sHTML & "  Last Update: " & sUpdate & "<br />"
                If sErrors.Length > 0 Then sHTML = sHTML & "  Error Messages: " & sErrors & "<br /><br />"
                If sComments.Length > 0 Then sHTML = sHTML & "  Comments: " & sComments & "<br /><br />"
                sHTML = sHTML & "<div>&nbsp;</div>"
                sHTML = sHTML & "<div>&nbsp;</div>"

                Dim message As New System.Net.Mail.MailMessage()

                ' The renamed log copy is attached only if it was created above.
                If System.IO.File.Exists(sDestinationFile) Then
                    Dim attachments As New System.Net.Mail.Attachment(sDestinationFile)
                    message.Attachments.Add(attachments)
                End If

                message.To.Add("support@helpdesk.example")
                ' The sender is the user's own address and name, and the CC sends the user a copy,
                ' which the confirmation message below relies on.
                message.From = New System.Net.Mail.MailAddress(sEmail, txtName.Text)

                message.CC.Add(sEmail)

                message.Subject = udtGlobal.ProgramTitle & " Support Ticket"
                message.Body = sHTML
                ' Without IsBodyHtml the <br /> tags would arrive as literal text instead of line
                ' breaks.
                message.IsBodyHtml = True

                Dim SmtpMail As New System.Net.Mail.SmtpClient("mail.helpdesk.example")
                SmtpMail.EnableSsl = True
                SmtpMail.Credentials = New System.Net.NetworkCredential("techsupport@helpdesk.example", "YOUR_SMTP_PASSWORD")
                ' Send blocks until the server accepts the message or throws.
                SmtpMail.Send(message)

                sMsg = "Your support ticket has been sent to BrivoMex Technical Support." & vbNewLine & vbNewLine & _
                    " A copy of this email has also been sent to your email address listed on this form.  If you do not receive this email, then your email address is likely incorrect." & vbNewLine & vbNewLine & _
                    " Please allow 24 hours for a reply."
                iResponse = CustomBox(sMsg, 1)

            Catch ex As Exception
                ' Any exception in the Try block, whether from the address, the attachment or
                ' SMTP, falls back to the text-file report.
                CreateSupportEmail()

            Finally
                Me.Cursor = Cursors.Default
                ' Dispose in Finally closes the form after a successful send and also after the
                ' fallback has run.
                Me.Dispose()

            End Try
        Else
            CreateSupportEmail()
        End If

    End Sub

    Private Sub CreateSupportEmail()

        Dim sEmailBody As String = ""
        Dim sEmail As String = ""
        Dim sTrackingEmail As String = gsSystemPath & "\TechSupport.txt"
        Dim sEnteredEmail As String = ""
        Dim sResponseEmail As String = ""
        Dim sLogFile As String = ""
        Dim sMissingValue As String = ""
        Dim sInputFile As String = ""

        ' These checks repeat SendSupportTicket's because this method is also reached on the
        ' offline path, where they were skipped; the email address is trimmed before the format
        ' check.
        If txtEmail.Text = "" Then
            sMsg = "Please enter your email address."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        Else
            sEnteredEmail = txtEmail.Text.Trim

            If IsValidEmailFormat(sEnteredEmail) = False Then
                sMsg = "Please enter a valid email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
        End If

        If txtTelephone.Text = "" Then
            sMsg = "Please enter your telephone number."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        Try
            sRegOwner = txtName.Text.Trim
            sTelephone = txtTelephone.Text.Trim
            sEmail = sEnteredEmail
            ' This overwrites the global gsWinVer with the text box value, so later readers of the
            ' global see what the form showed.
            gsWinVer = txtWindowsVersion.Text.Trim
            sVersion = txtVersion.Text.Trim
            sUpdate = txtLastUpdate.Text.Trim
            sErrors = txtErrors.Text.Trim
            sComments = txtComments.Text.Trim

            ' The plain-text body holds the same fields as the HTML report, separated by
            ' Environment.NewLine, and starts with sending instructions.
            sEmailBody = "Send this document and any error messages to support@helpdesk.example" & Environment.NewLine
            sEmailBody = sEmailBody & Environment.NewLine
            sEmailBody = sEmailBody & "Date: " & Today.ToShortDateString & Environment.NewLine
            sEmailBody = sEmailBody & "Registered Owner: " & sRegOwner & Environment.NewLine
            sEmailBody = sEmailBody & "Telephone: " & sTelephone & Environment.NewLine
            sEmailBody = sEmailBody & "Email: " & sEmail & Environment.NewLine
            sEmailBody = sEmailBody & "Product Key: " & txtLicenseID.Text.Trim & Environment.NewLine

            sEmailBody = sEmailBody & udtGlobal.ProgramTitle & Environment.NewLine
            sEmailBody = sEmailBody & "Last Update: " & sUpdate & Environment.NewLine
            sEmailBody = sEmailBody & "Windows Version: " & gsWinVer & Environment.NewLine & Environment.NewLine
            If sErrors.Length > 0 Then sEmailBody = sEmailBody & "Error Messages: " & sErrors & Environment.NewLine & Environment.NewLine
            If sComments.Length > 0 Then sEmailBody = sEmailBody & "Comments: " & sComments & Environment.NewLine

            ' The old file is deleted because the writer below opens in append mode; without the
            ' delete, each report would be added after earlier ones.
            If System.IO.File.Exists(sTrackingEmail) Then
                System.IO.File.Delete(gsSystemPath & "\TechSupport.txt")
            End If

            Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(sTrackingEmail, True)
            Try
                sw.WriteLine(sEmailBody)
            Finally
                ' Closing in Finally flushes and releases the file before it is opened below.
                sw.Close()
            End Try

            If System.IO.File.Exists(sLogFile) Then
                System.Diagnostics.Process.Start(sLogFile)
            End If

            If System.IO.File.Exists(sInputFile) Then
                System.Diagnostics.Process.Start(sInputFile)
            End If

            sMsg = "To receive technical support, attach this Notepad file to an email or copy and paste the information into an email and send to support@helpdesk.example." & vbNewLine & vbNewLine
            sMsg = sMsg & "If you are receiving any error messages, please also attach the error.txt file." & vbNewLine & vbNewLine
            sMsg = sMsg & "Please allow 24 hours for a reply.  If you do not receive a reply within 24 hours, please contact us again." & vbNewLine & vbNewLine
            sMsg = sMsg & "Check your Task Bar at the bottom of your screen for the Notepad file."
            ' The instructions are shown first; TechSupport.txt is opened only after the prompt
            ' call returns.
            iResponse = CustomBox(sMsg, 1)

            If System.IO.File.Exists(gsSystemPath & "\TechSupport.txt") Then
                System.Diagnostics.Process.Start(gsSystemPath & "\TechSupport.txt")
            End If

        Catch ex As Exception
            Dim currentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Any failure while building or writing the report goes to GeneralError with this
            ' method's name instead of propagating to the caller.
            GeneralError(currentMethod, ex)

        End Try
    End Sub

End Class
