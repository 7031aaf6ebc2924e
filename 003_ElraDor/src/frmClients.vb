' Maintains client records through a form whose text boxes are copied to and from the shared
' udtClient record. Double-clicking a list entry or pressing Open splits the entry's text into
' first and last name, and LoadClientRecord then fills udtClient, which GetClientRecord copies
' into the boxes. Save copies the boxes back into udtClient, updates or inserts the record, and
' writes an HTML page that is shown, loaded into the RTF editor and exported as a PDF. The
' bIsLoading flag stops the checkbox and list handlers from acting while controls are being filled
' by code. Photos are copied into the Charts\Photos folder under the system path with a name built
' from the client's names.
Imports System.IO
Imports System.Math
Imports FocusedTextBox.FocusedTextBox

Public Class frmClients
    ''' <summary>
    ''' Text of the chosen list entry, which GetFirstLastName splits into the client's names.
    ''' </summary>
    Private sCustomerName As String = ""
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so change events raised while the form is being built do not write to the
    ''' database or reload the list; the Finally block clears it again so an error during Load
    ''' cannot leave the handlers switched off.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Reused path: during Save it first holds the HTML page and then the PDF target.
    ''' </summary>
    Private sClientFile As String = ""

    Private Sub frmClientInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtDate.Text = Today.ToShortDateString()
            ' A new entry starts out active, which is the same default ClearClientInfo sets.
            udtClient.ChartActive = True
            gbShowAllClients = True
            gsHelpFlag = Me.Name
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadClientControlArrays()
            LoadClientsListBox()

            ' Leaves nothing selected, so no client is loaded until the user chooses one.
            lstClients.SelectedIndex = -1
            bIsLoading = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Expects udtClient.FirstName and LastName to be set already, as both callers do through
    ''' GetFirstLastName; LoadClientRecord fills in the remaining fields, which are then copied into
    ''' the boxes.
    ''' </summary>
    Private Sub GetClientRecord()
        Dim sProcName As String
        Dim sPhotosPath As String

        sPhotosPath = gsSystemPath & "\Charts\Photos\"
        Try
            LoadClientRecord()

            txtFirstName.Text = udtClient.FirstName
            txtLastName.Text = udtClient.LastName
            txtCompany.Text = udtClient.CompanyName
            txtTitle.Text = udtClient.Title
            txtAddress1.Text = udtClient.Address1
            txtAddress2.Text = udtClient.Address2
            txtCity.Text = udtClient.City
            txtZip.Text = udtClient.Zip
            txtState.Text = udtClient.State
            txtCountry.Text = udtClient.Country

            txtTelephone.Text = udtClient.Telephone
            txtFax.Text = udtClient.Fax
            txtEmail.Text = udtClient.Email
            txtURL.Text = udtClient.URL
            txtNotes.Text = udtClient.Notes
            ' An empty photo name skips the picture; if the name is set but the file is missing,
            ' the picture box keeps whatever it held, which the callers have already blanked
            ' through ClearClientInfo.
            If udtClient.Photo <> "" Then
                If File.Exists(sPhotosPath & udtClient.Photo) Then
                    picPhoto.Load(IO.Path.GetFullPath(sPhotosPath & udtClient.Photo))
                End If
                picPhoto.SizeMode = PictureBoxSizeMode.Zoom
            End If
            txtDate.Text = udtClient.DateEntered
            ' Shows the stored active state without triggering the immediate database write.
            bIsLoading = True
            chkChartActive.Checked = udtClient.ChartActive
            bIsLoading = False

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form and the shared udtClient together, so a later Save or Delete cannot pick up
    ''' values from the previous client; DateEntered stays empty until Save copies it from the date
    ''' box, which shows today.
    ''' </summary>
    Private Sub ClearClientInfo()
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtCompany.Text = ""
        txtTitle.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtZip.Text = ""
        txtState.Text = ""
        txtCountry.Text = ""
        txtTelephone.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtURL.Text = ""
        txtNotes.Text = ""
        picPhoto.Image = Nothing
        txtDate.Text = Today.ToShortDateString()

        udtClient.DateEntered = ""
        udtClient.CompanyName = ""
        udtClient.FirstName = ""
        udtClient.LastName = ""
        udtClient.Title = ""
        udtClient.Address1 = ""
        udtClient.Address2 = ""
        udtClient.City = ""
        udtClient.Zip = ""
        udtClient.State = ""
        udtClient.Country = ""
        udtClient.Telephone = ""
        udtClient.Fax = ""
        udtClient.Email = ""
        udtClient.URL = ""
        udtClient.Notes = ""
        udtClient.Photo = ""
        udtClient.ChartActive = True

    End Sub

    ''' <summary>
    ''' Both names are required because they form the photo file name; last name Smith and first
    ''' name John give "Smith_John_Photo" followed by the extension GetFileExtension returns for the
    ''' chosen file.
    ''' </summary>
    Private Sub btnOpenPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPic.Click
        Dim sFileName As String = ""
        Dim sSourceFile As String = ""
        Dim sTargetFile As String = ""
        Dim sPhotoFile As String = ""
        Dim sPhotoFileExt As String = ""
        Dim sPhotoFileName As String = ""
        Dim sPhotosPath As String = ""

        sPhotosPath = gsSystemPath & "\Charts\Photos\"
        Dim iPhotoIndex As Integer = 1

        If txtLastName.Text = "" Then
            sMsg = "Please enter the client last name or load an existing client record."
            iResponse = CustomBox(sMsg, 1)
            Return
        End If
        If txtFirstName.Text = "" Then
            sMsg = "Please enter the client first name or load an existing record."
            iResponse = CustomBox(sMsg, 1)
            Return
        End If
        ' The names are taken from the boxes here so the photo name matches what is typed, even
        ' for a client that has not been saved yet.
        udtClient.FirstName = txtFirstName.Text
        udtClient.LastName = txtLastName.Text

        Try
            With CD1
                .DefaultExt = ".bmp"
                .Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
                .AddExtension = True
                .FileName = ""
                If CD1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    sSourceFile = CD1.FileName
                    If sSourceFile <> "" Then
                        sPhotoFileExt = GetFileExtension(sSourceFile)
                        sPhotoFileName = udtClient.LastName & "_" & udtClient.FirstName & "_Photo" & sPhotoFileExt
                        ' Only the in-memory record changes here; the photo name reaches the
                        ' database when the record is next saved or updated.
                        udtClient.Photo = sPhotoFileName
                        OpenPhoto(iPhotoIndex, sPhotosPath, sPhotoFileName, sSourceFile)
                    End If
                End If
            End With

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnClearPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPic.Click
        Dim sFile As String = ""
        Dim sPhotosPath As String = ""

        sPhotosPath = gsSystemPath & "\Charts\Photos\"

        Try
            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)
            ' The file is deleted only if it exists and FileInUse reports it free; in either case
            ' the record loses its photo name.
            If iResponse = 2 Then
                picPhoto.Image = Nothing
                If File.Exists(sPhotosPath & udtClient.Photo) And Not FileInUse(sPhotosPath & udtClient.Photo) Then
                    File.Delete(sPhotosPath & udtClient.Photo)
                End If
                udtClient.Photo = ""
            End If

        Catch ex As Exception
            ' The error is reported under a fixed label rather than the method name.
            sFile = "Clear Photo"
            GeneralError(sFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in a TextBox moves focus like Tab, and Shift+Enter moves backwards; the type
    ''' check matches TextBox exactly, so subclasses keep their normal Enter behaviour.
    ''' </summary>
    Private Sub frmClientInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Use to simulate the tab key

        If e.KeyCode = Keys.Enter Then
            If ActiveControl.GetType Is GetType(TextBox) Then
                e.SuppressKeyPress = True
                If e.Shift = True Then
                    ProcessTabKey(False)
                Else
                    ProcessTabKey(True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The change is written to the database at once and the list is reloaded, so it shows the new
    ''' active state without a Save.
    ''' </summary>
    Private Sub chkChartActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkChartActive.CheckedChanged
        If bIsLoading Then Return
        udtClient.ChartActive = chkChartActive.Checked
        UpdateClientRecord()
        LoadClientsListBox()
    End Sub

    ''' <summary>
    ''' Runs on a double-click of the list. Clearing first means that a failed name split leaves an
    ''' empty form rather than the previous client's data.
    ''' </summary>
    Private Sub lstClients_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstClients.DoubleClick
        If bIsLoading Then Return

        ClearClientInfo()

        sCustomerName = lstClients.Text
        ' The record is loaded only when GetFirstLastName returns True; otherwise the form stays
        ' cleared.
        If GetFirstLastName(sCustomerName, udtClient.FirstName, udtClient.LastName) Then
            GetClientRecord()
        End If
    End Sub

    Private Sub chkShowAllClients_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllClients.CheckedChanged
        If bIsLoading Then Return

        ' The global flag is set before the list is rebuilt.
        gbShowAllClients = chkShowAllClients.Checked
        LoadClientsListBox()
    End Sub
    '********************* Toolbar Routines *********************
    Private Sub tsNew_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick
        sMsg = "This command cannot be undone. Clear client information?"

        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            ClearClientInfo()
            ' Blanks the preview so the previous client's page no longer shows.
            webPrint.Navigate("about:blank")
        End If
    End Sub

    Private Sub tsOpen_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        ClearClientInfo()
        sCustomerName = lstClients.Text
        If GetFirstLastName(sCustomerName, udtClient.FirstName, udtClient.LastName) Then
            GetClientRecord()
        End If
    End Sub

    ''' <summary>
    ''' Save checks the names, copies every box into udtClient, and lets CheckForClientRecord choose
    ''' between update and insert; it then overwrites the one shared Client.htm page and exports a
    ''' PDF.
    ''' </summary>
    Private Sub tsSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        Try
            If txtLastName.Text = "" Then
                sMsg = "Please enter the last name."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If
            If txtFirstName.Text = "" Then
                sMsg = "Please enter the first name."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' The date box holds today's date for a new client or the stored date for a loaded
            ' one.
            udtClient.DateEntered = txtDate.Text.ToString
            udtClient.CompanyName = txtCompany.Text
            udtClient.FirstName = txtFirstName.Text
            udtClient.LastName = txtLastName.Text
            udtClient.Title = txtTitle.Text
            udtClient.Address1 = txtAddress1.Text
            udtClient.Address2 = txtAddress2.Text
            udtClient.City = txtCity.Text
            udtClient.Zip = txtZip.Text
            udtClient.State = txtState.Text
            udtClient.Country = txtCountry.Text

            udtClient.Telephone = txtTelephone.Text
            udtClient.Fax = txtFax.Text
            udtClient.Email = txtEmail.Text
            udtClient.URL = txtURL.Text
            udtClient.Notes = txtNotes.Text
            udtClient.ChartActive = chkChartActive.Checked
            ' An existing record is updated in place; otherwise a new one is inserted, so saving
            ' twice does not create duplicates as long as CheckForClientRecord finds the first
            ' save.
            If CheckForClientRecord() Then
                UpdateClientRecord()
            Else
                SaveClientRecord()
            End If

            'save the client information in HTML format
            sClientFile = gsSystemPath & "\Contents\HTML\Client.htm"
            SaveClientHTML(sClientFile)
            webPrint.Navigate(sClientFile)

            'Export it
            RTFLoadDocument(sClientFile)
            SetRTFPageStyle()
            RTFAddPaginationFooter(udtClient.FirstName & " " & udtClient.LastName, True)
            ' This PDF name puts the first name first, unlike the photo name: John Smith gives
            ' "John_Smith_Client.pdf" in the Charts folder.
            sClientFile = gsSystemPath & "\Charts\" & udtClient.FirstName & "_" & udtClient.LastName & "_" & "Client" & ".pdf"
            rtfEdit.ExportToPdf(sClientFile)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Print rebuilds the same shared HTML page and sends it through the RTF editor; the footer
    ''' names come from udtClient, not from the text boxes.
    ''' </summary>
    Private Sub tsPrint_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        'save the client information in HTML format and navigate to that page
        sClientFile = gsSystemPath & "\Contents\HTML\Client.htm"
        SaveClientHTML(sClientFile)
        webPrint.Navigate(sClientFile)

        'Export it
        If File.Exists(sClientFile) Then
            RTFLoadDocument(sClientFile)
            SetRTFPageStyle()
            RTFAddPaginationFooter(udtClient.FirstName & " " & udtClient.LastName, True)
            PrintRTFDocument(True)
        End If
    End Sub

    ''' <summary>
    ''' Deletes whatever client udtClient currently holds, shown as First_Last in the prompt, and
    ''' then clears the form and the record.
    ''' </summary>
    Private Sub tsDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        sMsg = "Delete client record " & udtClient.FirstName & "_" & udtClient.LastName
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            DeleteClientRecord()
            ClearClientInfo()
        End If

    End Sub

    Private Sub tsHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' Closes this form and shows the form that opened it, or the welcome form if none was
    ''' recorded.
    ''' </summary>
    Private Sub tsDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        Me.Dispose()
        If gsPrevFormLoadedFlag = "" Then gsPrevFormLoadedFlag = "frmWelcome"
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)

    End Sub
End Class
