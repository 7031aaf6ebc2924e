' Collects the user's contact details and sends either a style summary or a measurement chart to
' technical support as an HTML email with attachments. When there is no connection, or when
' sending throws, it falls back to writing a plain-text note and opening the relevant folder. The
' mode comes from the global gsSendFlag, which is read at load, on Send and on the folder link:
' "frmMeasure" means chart and "frmSummary" means summary, and the Send button treats any other
' value as summary. Load records connectivity in gbInternetConnection, and the send methods read
' that flag to choose between SMTP and the offline path. The browse buttons store the picked file
' paths in fields that the send methods then attach.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports System.Net.Mail
Imports System.Net
Imports System.IO

Public Class frmEmail

    ''' <summary>
    ''' Shared message buffer; every validation and status prompt overwrites it before calling
    ''' CustomBox.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Recipient used only by SendChart; SendSummary adds its recipient as a literal string
    ''' instead.
    ''' </summary>
    Dim sEmailTo As MailAddress
    ''' <summary>
    ''' Full path picked through btnChart; it stays empty until a file is chosen, and SendChart
    ''' checks it before the default PDF.
    ''' </summary>
    Dim sChartAttached As String = ""
    ''' <summary>
    ''' Full path picked through btnSummary; SendSummary uses it only when no generated summary file
    ''' is found.
    ''' </summary>
    Dim sSummaryAttached As String = ""
    ''' <summary>
    ''' These field initialisers run when the form instance is constructed, so gsSystemPath,
    ''' gsFirstName and gsLastName must already be set by then, or the paths are built from stale or
    ''' empty values.
    ''' </summary>
    Dim sChartsPath As String = gsSystemPath & "\Charts\"
    Dim sSummaryPath As String = gsSystemPath & "\Summaries\"
    ''' <summary>
    ''' Default chart file for SendChart, built from the user's names; for example, "Ann" and "Lee"
    ''' give Charts\Ann_Lee_Chart.pdf under the system path.
    ''' </summary>
    Dim sChartPDF As String = sChartsPath & gsFirstName & "_" & gsLastName & "_Chart.pdf"

    Private Sub frmEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name

        ' Connectivity is checked only here, and the result goes into a global. If the connection
        ' changes while the form is open, the send methods still follow the state recorded at
        ' load.
        gbInternetConnection = IsConnectionAvailable()
        ' A missing connection only triggers a warning; the form still opens, and Send later takes
        ' the offline text-file path.
        If gbInternetConnection = True Then
        Else
            sMsg = "An internet connection was not found.  If this computer can be connected to the internet, you need to connect first and then try sending your summary or chart."
            iResponse = CustomBox(sMsg, 1)
        End If


        ' Each field is prefilled only when the stored value is non-empty, so blank globals leave
        ' the designer defaults untouched.
        If udtGlobal.Name <> "" Then
            txtName.Text = udtGlobal.Name
        End If
        If udtGlobal.Telephone <> "" Then
            txtTelephone.Text = udtGlobal.Telephone
        End If
        If udtGlobal.Email <> "" Then
            txtEmail.Text = udtGlobal.Email
        End If
        sEmailTo = New MailAddress("support@northwind.example")
        ' Summary mode locks the chart and style fields to the current user and style and hides
        ' the chart browse button. Only the summary browse button, which can overwrite
        ' txtStyleName, remains available.
        If gsSendFlag = "frmSummary" Then
            lnkOpen.Text = "Open Summaries Folder"
            Me.Text = "Send Summary"
            txtChart.ReadOnly = True
            txtChart.Text = gsFirstName & " " & gsLastName
            txtStyleName.ReadOnly = True
            txtStyleName.Text = udtStyle.StyleName
            txtChart.Enabled = False
            btnChart.Visibility = BarItemVisibility.Never
        ElseIf gsSendFlag = "frmMeasure" Then
            lnkOpen.Text = "Open Charts Folder"
            Me.Text = "Send Chart"
            txtChart.ReadOnly = True
            txtChart.Text = gsFirstName & " " & gsLastName
            txtStyleName.Enabled = False
            btnSummary.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, copies the charts database under a per-user name, and emails it along
    ''' with one summary document. Failures before the Try leave the form open for correction; once
    ''' the Try starts, the form is always disposed.
    ''' </summary>
    Private Sub SendSummary()
        Dim sBody As String = ""
        Dim sFrom As String = ""
        ' Lets pending UI messages run before validation and the blocking SMTP call.
        System.Windows.Forms.Application.DoEvents()
        If gbInternetConnection = True Then
            If txtEmail.Text = "" Then
                sMsg = "Please enter your email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            sFrom = txtEmail.Text
            If IsValidEmailFormat(sFrom) = False Then
                sMsg = "Please enter a valid email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The checks run in order and stop at the first failure, so the user sees one prompt
            ' at a time.
            If txtTelephone.Text = "" Then
                sMsg = "Please enter your telephone number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtStyleName.Text = "" Then
                sMsg = "Please enter the style name to check."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtChart.Text = "" Then
                sMsg = "Please enter the measurement chart to check."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            Try
                Cursor = Cursors.WaitCursor

                ' Copies the shared charts database to a name that includes the user's name,
                ' overwriting any earlier copy. For example, program "Pro" and name "Ann" give
                ' Databases\Pro_Ann plus the charts extension.
                Dim sChartFile As String = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt
                Dim sChartFileNew As String = gsSystemPath & "\Databases\" & udtGlobal.Program & "_" & txtName.Text & gsChartsExt
                If File.Exists(sChartFile) Then
                    File.Copy(sChartFile, sChartFileNew, True)
                End If

                sBody = "<div><strong>Name:  </strong>" & txtName.Text & "</div>"
                sBody = sBody & "<div><strong>Email:  </strong>" & txtEmail.Text & "</div>"
                sBody = sBody & "<div><strong>Telephone:  </strong>" & txtTelephone.Text & "</div>"
                sBody = sBody & "<div><strong>Style Name:  </strong>" & txtStyleName.Text & "</div>"
                sBody = sBody & "<div><strong>Measurement Chart:  </strong>" & txtChart.Text & "</div>"
                sBody = sBody & "<div>&nbsp;</div>"
                sBody = sBody & "<div>" & txtNotes.Text & "</div>"
                sBody = sBody & "<div>&nbsp;</div>"
                sBody = sBody & "<div>&nbsp;</div>"

                'summary attachment 
                Dim sSummaryAttachFilePath As String = ""
                ' All three candidates share the same folder and style name and differ only by
                ' extension. Because each later check overwrites the earlier result, a .pdf wins
                ' over a .docx, which wins over an .rtf.
                Dim sRTFFilePath As String = GetGarmentTypeForSummaries(giGarmentType) & "\" & udtStyle.StyleName & ".rtf"
                Dim sPDFFilePath As String = GetGarmentTypeForSummaries(giGarmentType) & "\" & udtStyle.StyleName & ".docx"
                Dim sDOCFilePath As String = GetGarmentTypeForSummaries(giGarmentType) & "\" & udtStyle.StyleName & ".pdf"
                If System.IO.File.Exists(sRTFFilePath) Then
                    sSummaryAttachFilePath = sRTFFilePath
                End If
                If System.IO.File.Exists(sPDFFilePath) Then
                    sSummaryAttachFilePath = sPDFFilePath
                End If
                If File.Exists(sDOCFilePath) Then
                    sSummaryAttachFilePath = sDOCFilePath
                End If

                Dim mailMsg As New MailMessage
                ' The copied database is always attached. If the source database did not exist, no
                ' copy was made, so this constructor throws and control goes to the offline path
                ' in the Catch.
                Dim mailData As New System.Net.Mail.Attachment(sChartFileNew)
                mailMsg.To.Add("support@northwind.example")
                mailMsg.From = New MailAddress(sFrom, txtName.Text)
                mailMsg.CC.Add("staff@northwind.example")
                mailMsg.Subject = "PatternMaster Style Summary"
                mailMsg.Body = sBody
                mailMsg.IsBodyHtml = True
                ' A generated summary in the garment-type folder takes precedence; the file the
                ' user browsed to is attached only when none of the three candidates exists.
                If sSummaryAttachFilePath <> "" Then
                    Dim mailDataSummary As New Attachment(sSummaryAttachFilePath)
                    mailMsg.Attachments.Add(mailDataSummary)
                Else
                    If sSummaryAttached <> "" And File.Exists(sSummaryAttached) Then
                        Dim mailDataUser As New Attachment(sSummaryAttached)
                        mailMsg.Attachments.Add(mailDataUser)
                    End If
                End If
                ' The database attachment is added last, after any summary document.
                mailMsg.Attachments.Add(mailData)

                Dim smtp As New SmtpClient("webmail.northwind.example")
                smtp.EnableSsl = True
                smtp.Credentials = New System.Net.NetworkCredential("techsupport@northwind.example", "<smtp-password>")
                With smtp
                    .Send(mailMsg)
                End With

                sMsg = "Your style summary has been sent to Northwind Technical Support.  Please allow one business day for a reply."
                iResponse = CustomBox(sMsg, 1)
            Catch ex As Exception
                CreateSummaryEmail()
            Finally
                Cursor = Cursors.Default
                ' The form is disposed after success and after the fallback alike, so the user
                ' must reopen it to send again.
                Me.Dispose()
            End Try
        Else
            'no internet connection
            CreateSummaryEmail()
        End If

    End Sub

    ''' <summary>
    ''' Chart counterpart of SendSummary. It needs only email and telephone, attaches at most one
    ''' PDF, and sends even when no chart file is found.
    ''' </summary>
    Private Sub SendChart()

        Dim sBody As String = ""
        Dim sFrom As String = ""
        System.Windows.Forms.Application.DoEvents()
        If gbInternetConnection = True Then
            If txtEmail.Text = "" Then
                sMsg = "Please enter your email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            sFrom = txtEmail.Text
            If IsValidEmailFormat(sFrom) = False Then
                sMsg = "Please enter a valid email address."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtTelephone.Text = "" Then
                sMsg = "Please enter your telephone number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            Try
                Cursor = Cursors.WaitCursor

                sBody = "<div><strong>Name:  </strong>" & txtName.Text & "</div>"
                sBody = sBody & "<div><strong>Email:  </strong>" & txtEmail.Text & "</div>"
                sBody = sBody & "<div><strong>Telephone:  </strong>" & txtTelephone.Text & "</div>"
                sBody = sBody & "<div><strong>Chart Name:  </strong>" & txtChart.Text & "</div>"
                sBody = sBody & "<div>&nbsp;</div>"
                sBody = sBody & "<div>" & txtNotes.Text & "</div>"
                sBody = sBody & "<div>&nbsp;</div>"
                sBody = sBody & "<div>&nbsp;</div>"

                Dim mailMsg As New MailMessage
                mailMsg.To.Add(sEmailTo)
                mailMsg.From = New MailAddress(sFrom, txtName.Text)
                mailMsg.CC.Add("staff@northwind.example")
                mailMsg.Subject = "PatternMaster Measurement Chart"
                mailMsg.Body = sBody
                mailMsg.IsBodyHtml = True
                ' The user's picked file is preferred only if it still exists. Otherwise the
                ' default name-based PDF is tried, and if neither exists the message goes out with
                ' no attachment.
                If sChartAttached <> "" And File.Exists(sChartAttached) Then
                    Dim mailDataUser As New Attachment(sChartAttached)
                    mailMsg.Attachments.Add(mailDataUser)
                Else
                    If File.Exists(sChartPDF) Then
                        Dim mailData As New System.Net.Mail.Attachment(sChartPDF)
                        mailMsg.Attachments.Add(mailData)
                    End If
                End If

                Dim smtp As New SmtpClient("webmail.northwind.example")
                smtp.EnableSsl = True
                smtp.Credentials = New System.Net.NetworkCredential("techsupport@northwind.example", "<smtp-password>")
                With smtp
                    .Send(mailMsg)
                End With

                ' The confirmation uses the stored udtGlobal.Name rather than txtName, so it can
                ' differ from the sender name typed in the form.
                sMsg = "Your measurement chart for " & udtGlobal.Name & " has been sent to Northwind Technical Support.  Please allow 24 hours for a reply."
                iResponse = CustomBox(sMsg, 1)
            Catch ex As Exception
                ' Same fallback as SendSummary: any exception during build or send switches to the
                ' offline note.
                CreateChartEmail()
            Finally
                Cursor = Cursors.Default
                Me.Dispose()
            End Try
        Else
            'no internet connection
            CreateChartEmail()
        End If
    End Sub

    ''' <summary>
    ''' Offline route for charts. It writes the details to chart.txt, explains how to send them
    ''' manually, then opens the Charts folder and the text file. It repeats the validation because
    ''' it is called directly when there is no connection.
    ''' </summary>
    Private Sub CreateChartEmail()

        Dim sBody As String = ""
        Dim sFrom As String = ""

        If txtEmail.Text = "" Then
            sMsg = "Please enter your email address."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        sFrom = txtEmail.Text
        If IsValidEmailFormat(sFrom) = False Then
            sMsg = "Please enter a valid email address."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        If txtTelephone.Text = "" Then
            sMsg = "Please enter your telephone number."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' Name, telephone and email in the note come from udtGlobal rather than the text boxes;
        ' only the chart name and notes reflect what is typed on the form.
        Try
            sBody = sBody & "Send this document and your measurement chart to support@northwind.example" & System.Environment.NewLine
            sBody = sBody & System.Environment.NewLine
            sBody = sBody & "PatternMaster Measurement Chart" & System.Environment.NewLine
            sBody = sBody & "Last Update:  " & udtGlobal.LastUpdate & System.Environment.NewLine & System.Environment.NewLine
            sBody = sBody & "Name:  " & udtGlobal.Name & System.Environment.NewLine
            sBody = sBody & "Telephone:  " & udtGlobal.Telephone & System.Environment.NewLine
            sBody = sBody & "Email:  " & udtGlobal.Email & System.Environment.NewLine
            sBody = sBody & "Chart Name:  " & txtChart.Text & System.Environment.NewLine
            sBody = sBody & System.Environment.NewLine
            sBody = sBody & txtNotes.Text & System.Environment.NewLine

            Dim sChartTXTFile As String = sChartsPath & "chart.txt"
            ' The old file is deleted first because the writer below opens in append mode; without
            ' the delete, each fallback would add another copy of the body.
            If File.Exists(sChartTXTFile) Then
                File.Delete(sChartTXTFile)
            End If
            Dim Sw As New StreamWriter(sChartTXTFile, True)
            ' The inner Finally closes the writer even if WriteLine throws, so the file is not
            ' left locked before it is opened below.
            Try
                Dim outputLine As String = sBody
                Sw.WriteLine(outputLine)
            Finally
                Sw.Close()
            End Try

            sMsg = "To send your measurement chart, attach this Notepad file - chart.txt - to an email or copy and paste the information into an email and send to support@northwind.example." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please also be certain to attach the correct measurement chart document to your email.  This document can be found in the " & gsSystemPath & "\Charts folder." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please check your email including any spam or junk mail folders to retrieve a reply." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please allow 24 hours for a reply.  If you do not receive a reply within 24 hours, please contact us again." & vbCrLf & vbCrLf
            sMsg = sMsg & "Check your Task Bar at the bottom of your screen for the Notepad file."
            ' The prompt is shown before the folder and file open, so the windows appear after the
            ' user dismisses it.
            iResponse = CustomBox(sMsg, 1)

            Dim applpath As String = sChartsPath
            System.Diagnostics.Process.Start("explorer.exe", IO.Path.GetFullPath(applpath))

            ' Starting the .txt path opens it with the system's default handler for text files.
            If File.Exists(sChartTXTFile) Then
                System.Diagnostics.Process.Start(sChartTXTFile)
            End If
        Catch exp As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Summary counterpart of CreateChartEmail. It also requires a style name and chart name, and
    ''' it adds the style name to the note.
    ''' </summary>
    Private Sub CreateSummaryEmail()

        Dim sBody As String = ""
        Dim sFrom As String = ""

        If txtEmail.Text = "" Then
            sMsg = "Please enter your email address."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        sFrom = txtEmail.Text
        If IsValidEmailFormat(sFrom) = False Then
            sMsg = "Please enter a valid email address."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        If txtTelephone.Text = "" Then
            sMsg = "Please enter your telephone number."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        If txtStyleName.Text = "" Then
            sMsg = "Please enter the style name to check."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        If txtChart.Text = "" Then
            sMsg = "Please enter the measurement chart to check."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        Try
            sBody = sBody & "Send this document and your style summary to support@northwind.example" & System.Environment.NewLine
            sBody = sBody & System.Environment.NewLine
            sBody = sBody & "PatternMaster Style Summary" & System.Environment.NewLine
            sBody = sBody & "Last Update:  " & udtGlobal.LastUpdate & System.Environment.NewLine & System.Environment.NewLine
            sBody = sBody & "Name:  " & udtGlobal.Name & System.Environment.NewLine
            sBody = sBody & "Telephone:  " & udtGlobal.Telephone & System.Environment.NewLine
            sBody = sBody & "Email:  " & udtGlobal.Email & System.Environment.NewLine
            sBody = sBody & "Chart Name:  " & txtChart.Text & System.Environment.NewLine
            sBody = sBody & "Style Name:  " & txtStyleName.Text & System.Environment.NewLine
            sBody = sBody & System.Environment.NewLine
            sBody = sBody & txtNotes.Text & System.Environment.NewLine

            ' Unlike the chart variant, this opens the Summaries folder before the note is written
            ' and before the prompt is shown.
            Dim applpath As String = sSummaryPath
            System.Diagnostics.Process.Start("explorer.exe", IO.Path.GetFullPath(applpath))

            Dim sSummaryTXTFile As String = sSummaryPath & "summary.txt"
            If File.Exists(sSummaryTXTFile) Then
                File.Delete(sSummaryTXTFile)
            End If
            ' Append mode is harmless here only because the delete above guarantees a fresh file.
            Dim Sw As New StreamWriter(sSummaryTXTFile, True)
            Try
                Dim outputLine As String = sBody
                Sw.WriteLine(outputLine)
            Finally
                Sw.Close()
            End Try

            sMsg = "To send your style summary, attach this Notepad file - summary.txt - to an email or copy and paste the information into an email and send to support@northwind.example." & vbCrLf & vbCrLf
            ' The prompt points users to the Summaries folder, but the generated documents
            ' SendSummary looks for live under the garment-type folder returned by
            ' GetGarmentTypeForSummaries.
            sMsg = sMsg & "Please also be certain to attach the correct style summary document to your email.  This document can be found in the " & gsSystemPath & "\Summaries - Garment Type folder" & vbCrLf & vbCrLf
            sMsg = sMsg & "Please check your email including any spam or junk mail folders to retrieve a reply." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please allow 24 hours for a reply.  If you do not receive a reply within 24 hours, please contact us again." & vbCrLf & vbCrLf
            sMsg = sMsg & "Check your Task Bar at the bottom of your screen for the Notepad file."
            iResponse = CustomBox(sMsg, 1)

            If File.Exists(sSummaryTXTFile) Then
                System.Diagnostics.Process.Start(sSummaryTXTFile)
            End If
        Catch exp As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Only "frmMeasure" selects the chart path; an empty or unrecognised gsSendFlag sends a
    ''' summary.
    ''' </summary>
    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.ItemClick

        Select Case gsSendFlag
            Case "frmMeasure"
                SendChart()
            Case Else
                SendSummary()
        End Select
    End Sub

    ''' <summary>
    ''' Clears the mode flag so the next opening of this form must set it again, then disposes this
    ''' form and returns to the welcome form through ShowForm.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        gsSendFlag = ""
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' Shows the shared help form; gsHelpFlag set at load tells it which form asked.
    ''' </summary>
    Private Sub btnHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the folder that matches the current mode. Any other mode opens the system path as
    ''' given, without the full-path normalisation the two named cases apply.
    ''' </summary>
    Private Sub lnkOpen_Click_1(sender As Object, e As EventArgs) Handles lnkOpen.Click
        Select Case gsSendFlag
            Case "frmSummary"
                Dim applpath As String = sSummaryPath
                System.Diagnostics.Process.Start("explorer.exe", IO.Path.GetFullPath(applpath))
            Case "frmMeasure"
                Dim applpath As String = sChartsPath
                System.Diagnostics.Process.Start("explorer.exe", IO.Path.GetFullPath(applpath))
            Case Else
                Dim applpath As String = gsSystemPath
                System.Diagnostics.Process.Start("explorer.exe", applpath)
        End Select

    End Sub

    ''' <summary>
    ''' Lets the user pick a summary document from the Summaries folder. The chosen path is stored
    ''' for SendSummary, and its bare file name becomes the style name shown on the form.
    ''' </summary>
    Private Sub btnSummary_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSummary.ItemClick

        Dim sAttach As String = ""
        Dim sFilepath As String = gsSystemPath & "\Summaries\"
        Dim sPathNameAttachFile As String = ""
        Dim sNameAttachFile As String = ""

        Try
            ' The filter lists DOCX first, so that type is preselected; RTF and PDF can also be
            ' chosen from the type list.
            CD1.DefaultExt = ".DOCX"
            CD1.Filter = "Word Doc (*.DOCX)|*.DOCX|Adobe Reader (*.PDF)|*.PDF|Word Doc (*.RTF)|*.RTF"
            CD1.AddExtension = True
            CD1.FileName = ""
            CD1.InitialDirectory = sFilepath
            ' Cancelling leaves any previously picked file and the current style name unchanged.
            If (CD1.ShowDialog() = DialogResult.OK) Then
                sSummaryAttached = CD1.FileName
                txtStyleName.Text = GetFileNameWithoutExtension(sSummaryAttached)
            End If
        Catch ex As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' PDF-only picker starting in the Charts folder. The chosen path feeds SendChart, and the file
    ''' name without its extension is shown as the chart name.
    ''' </summary>
    Private Sub btnChart_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnChart.ItemClick

        Dim sAttach As String = ""
        Dim sFilepath As String = sChartsPath
        Dim sPathNameAttachFile As String = ""
        Dim sNameAttachFile As String = ""

        Try
            CD1.DefaultExt = ".PDF"
            CD1.Filter = "Adobe Reader (*.PDF)|*.PDF"
            CD1.AddExtension = True
            CD1.FileName = ""
            CD1.InitialDirectory = sFilepath
            ' As with the summary picker, cancelling keeps the earlier choice. An unpicked chart
            ' leaves SendChart falling back to the default name-based PDF.
            If (CD1.ShowDialog() = DialogResult.OK) Then
                sChartAttached = CD1.FileName
                txtChart.Text = GetFileNameWithoutExtension(sChartAttached)
            End If
        Catch ex As Exception
            Dim sProcedureName As String
            sProcedureName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcedureName, ex)
        End Try
    End Sub
End Class
