' Handles the reminders, updates, upgrade, product-key and deactivation parts of a DevExpress
' settings form. Five reminder slots share one set of handlers, which take the slot number from
' the sender's Tag (1 to 5) and copy the text, on/off state and show-time index into udtReminders.
' The tab-change handler sets which toolbar buttons are enabled and fills each page from udtGlobal
' when that page is shown. Upgrade and download save settings and then end the application.
' Deactivation deletes the INI file, writes a Deactivation.txt record, opens it and exits.
' Messages pass through the shared sMsg and iResponse fields and CustomBox.
Imports System.IO
Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' All five Add buttons share this handler, and each button's Tag holds its slot number, so a
    ''' Tag outside 1 to 5 does nothing. A slot is saved only when its combo has a selection and its
    ''' text box is not empty. The first check that fails shows a message and leaves udtReminders
    ''' unchanged. The show-time index is not stored here, because the combo's SelectedIndexChanged
    ''' handler has already written it to RemShowN.
    ''' </summary>
    Private Sub btnAdd1_Click(sender As Object, e As EventArgs) Handles btnAdd1.Click, btnAdd2.Click, btnAdd3.Click, btnAdd4.Click, btnAdd5.Click
        ' srcBtn is a form-level field, and the cast throws if this handler is attached to
        ' anything other than a SimpleButton.
        srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
        Select Case CInt(srcBtn.Tag)
            Case 1
                ' SelectedIndex -1 means no show time was chosen. This check runs before the text
                ' check, so when both are missing only this message appears.
                If cmbReminder1.SelectedIndex = -1 Then
                    sMsg = "Please select when to show the reminder."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                If txtReminder1.Text = "" Then
                    sMsg = "Please enter reminder text."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                udtReminders.RemText1 = txtReminder1.Text
                udtReminders.RemOn1 = chkOn1.Checked
                ' Swapping to the update icon and enabling Delete marks the slot as filled.
                ' Pressing Add again overwrites the stored text and on-state.
                btnAdd1.Image = My.Resources.update
                btnDelete1.Enabled = True
            ' Cases 2 to 5 repeat case 1 with their own controls and udtReminders fields, so a
            ' rule change for one slot has to be made in all five.
            Case 2
                If cmbReminder2.SelectedIndex = -1 Then
                    sMsg = "Please select when to show the reminder."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                If txtReminder2.Text = "" Then
                    sMsg = "Please enter reminder text."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                udtReminders.RemText2 = txtReminder2.Text
                udtReminders.RemOn2 = chkOn2.Checked
                btnAdd2.Image = My.Resources.update
                btnDelete2.Enabled = True
            Case 3
                If cmbReminder3.SelectedIndex = -1 Then
                    sMsg = "Please select when to show the reminder."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                If txtReminder3.Text = "" Then
                    sMsg = "Please enter reminder text."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                udtReminders.RemText3 = txtReminder3.Text
                udtReminders.RemOn3 = chkOn3.Checked
                btnAdd3.Image = My.Resources.update
                btnDelete3.Enabled = True
            Case 4
                If cmbReminder4.SelectedIndex = -1 Then
                    sMsg = "Please select when to show the reminder."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                If txtReminder4.Text = "" Then
                    sMsg = "Please enter reminder text."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                udtReminders.RemText4 = txtReminder4.Text
                udtReminders.RemOn4 = chkOn4.Checked
                btnAdd4.Image = My.Resources.update
                btnDelete4.Enabled = True
            Case 5
                If cmbReminder5.SelectedIndex = -1 Then
                    sMsg = "Please select when to show the reminder."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                If txtReminder5.Text = "" Then
                    sMsg = "Please enter reminder text."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                udtReminders.RemText5 = txtReminder5.Text
                udtReminders.RemOn5 = chkOn5.Checked
                btnAdd5.Image = My.Resources.update
                btnDelete5.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation before reading the sender. Only a CustomBox result of 2 clears the
    ''' slot, and any other answer leaves everything as it was.
    ''' </summary>
    Private Sub btnDelete1_Click(sender As Object, e As EventArgs) Handles btnDelete1.Click, btnDelete2.Click, btnDelete3.Click, btnDelete4.Click, btnDelete5.Click
        sMsg = "This command cannot be undone.  Delete custom reminder?"
        iResponse = CustomBox(sMsg, 2)

        srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)

        If iResponse = 2 Then
            Select Case CInt(srcBtn.Tag)
                Case 1
                    ' Clearing puts the stored record in its empty state: off, no text, and
                    ' RemShow -1, which is the same value an unselected combo reports.
                    udtReminders.RemOn1 = False
                    udtReminders.RemText1 = ""
                    udtReminders.RemShow1 = -1
                    txtReminder1.Text = ""
                    chkOn1.Checked = False
                    cmbReminder1.Text = ""
                    ' When the index actually changes, this raises SelectedIndexChanged, which
                    ' writes -1 into RemShow1 again, so the record and the combo agree.
                    cmbReminder1.SelectedIndex = -1
                    ' Restoring the add icon and disabling Delete returns the slot to its empty
                    ' look, reversing what the Add handler does.
                    btnAdd1.Image = My.Resources.add
                    btnDelete1.Enabled = False
                ' Cases 2 to 5 clear their own slot in the same order as case 1.
                Case 2
                    udtReminders.RemOn2 = False
                    udtReminders.RemText2 = ""
                    udtReminders.RemShow2 = -1
                    txtReminder2.Text = ""
                    chkOn2.Checked = False
                    cmbReminder2.Text = ""
                    cmbReminder2.SelectedIndex = -1
                    btnAdd2.Image = My.Resources.add
                    btnDelete2.Enabled = False
                Case 3
                    udtReminders.RemOn3 = False
                    udtReminders.RemText3 = ""
                    udtReminders.RemShow3 = -1
                    txtReminder3.Text = ""
                    chkOn3.Checked = False
                    cmbReminder3.Text = ""
                    cmbReminder3.SelectedIndex = -1
                    btnAdd3.Image = My.Resources.add
                    btnDelete3.Enabled = False
                Case 4
                    udtReminders.RemOn4 = False
                    udtReminders.RemText4 = ""
                    udtReminders.RemShow4 = -1
                    txtReminder4.Text = ""
                    chkOn4.Checked = False
                    cmbReminder4.Text = ""
                    cmbReminder4.SelectedIndex = -1
                    btnAdd4.Image = My.Resources.add
                    btnDelete4.Enabled = False
                Case 5
                    udtReminders.RemOn5 = False
                    udtReminders.RemText5 = ""
                    udtReminders.RemShow5 = -1
                    txtReminder5.Text = ""
                    chkOn5.Checked = False
                    cmbReminder5.Text = ""
                    cmbReminder5.SelectedIndex = -1
                    btnAdd5.Image = My.Resources.add
                    btnDelete5.Enabled = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Keeps RemShowN matched to each combo's selected index as soon as it changes, which is how
    ''' saved reminders get their show time. The stored value runs from -1 (nothing chosen) up to
    ''' the combo's last item index.
    ''' </summary>
    Private Sub cmbReminder1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbReminder1.SelectedIndexChanged, cmbReminder2.SelectedIndexChanged, cmbReminder3.SelectedIndexChanged, cmbReminder4.SelectedIndexChanged, cmbReminder5.SelectedIndexChanged
        Dim srcCbo = CType(sender, DevExpress.XtraEditors.ComboBoxEdit)

        Select Case CInt(srcCbo.Tag)
            Case 1
                udtReminders.RemShow1 = cmbReminder1.SelectedIndex
            Case 2
                udtReminders.RemShow2 = cmbReminder2.SelectedIndex
            Case 3
                udtReminders.RemShow3 = cmbReminder3.SelectedIndex
            Case 4
                udtReminders.RemShow4 = cmbReminder4.SelectedIndex
            Case 5
                udtReminders.RemShow5 = cmbReminder5.SelectedIndex
        End Select
    End Sub
    ''' <summary>
    ''' This is wired to the Click events of all five check boxes, and it copies the state of every
    ''' box rather than only the clicked one, whether or not that slot has been saved.
    ''' </summary>
    Private Sub chkOn1_CheckedChanged(sender As Object, e As EventArgs) Handles chkOn1.Click, chkOn2.Click, chkOn3.Click, chkOn4.Click, chkOn5.Click
        udtReminders.RemOn1 = chkOn1.Checked
        udtReminders.RemOn2 = chkOn2.Checked
        udtReminders.RemOn3 = chkOn3.Checked
        udtReminders.RemOn4 = chkOn4.Checked
        udtReminders.RemOn5 = chkOn5.Checked
    End Sub
    ''' <summary>
    ''' Sets the toolbar buttons for the newly shown page and loads that page's data. Pages are
    ''' matched by position 0 to 6, so reordering the tabs changes which branch runs. Each branch
    ''' ends with Exit Sub, so only one applies.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        If e.Page Is tabAll.TabPages(0) Then
            btnSave.Enabled = True
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnDownload.Enabled = False
            Exit Sub
        End If
        If e.Page Is tabAll.TabPages(1) Then
            btnSave.Enabled = True
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnDownload.Enabled = False
            Exit Sub
        End If
        ' Page 2 is the license and update page. Save is off, the two product key parts come from
        ' udtGlobal, and the link and Download button are turned on only when gbRetailMode and
        ' gbInternetConnection are both set.
        If e.Page Is tabAll.TabPages(2) Then
            btnSave.Enabled = False
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnDownload.Enabled = False
            lblProgram.Text = "PatternMaster " & udtGlobal.ProgramShortName
            lblPK1.Text = udtGlobal.LicenseID.ToString
            lblPK2.Text = udtGlobal.LicensePW
            If gbRetailMode And gbInternetConnection Then lnkUpdate.Enabled = True
            If gbRetailMode And gbInternetConnection Then btnDownload.Enabled = True
            lblLastUpdate.Text = "This program was last updated on " & udtGlobal.LastUpdate & "."
            ' Because VB's And does not short-circuit, CheckForUpdate runs on every visit while
            ' connected, even when gbReleaseMode is False. An update is announced only when both
            ' are True. With no connection, lblUpdates keeps its previous text and a message box
            ' appears on every visit.
            If gbInternetConnection Then
                If CheckForUpdate() And gbReleaseMode Then
                    lblUpdates.Text = "There is an update available for this program." & vbCrLf & vbCrLf & _
                             "Click the Download button above to access the update."
                Else
                    lblUpdates.Text = "You are using the latest version of " & udtGlobal.ProgramShortName & "."
                End If
            Else
                sMsg = "An internet connection could not be found to check for updates."
                iResponse = CustomBox(sMsg, 1)
            End If
            Exit Sub
        End If
        If e.Page Is tabAll.TabPages(3) Then
            btnSave.Enabled = True
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnDownload.Enabled = False
            Exit Sub
        End If
        ' Page 4 enables BackUp and calls LoadBackUp each time it is shown.
        If e.Page Is tabAll.TabPages(4) Then
            btnSave.Enabled = False
            btnBackUp.Enabled = True
            btnLock.Enabled = False
            btnDownload.Enabled = False
            LoadBackUp()
            Exit Sub
        End If
        ' Page 5 enables Lock and copies name, telephone and email into the form fields sName,
        ' sTelephone and sEmail. Only name and email are put into text boxes, and the license
        ' parts are shown for deactivation.
        If e.Page Is tabAll.TabPages(5) Then
            btnSave.Enabled = False
            btnBackUp.Enabled = False
            btnLock.Enabled = True
            btnDownload.Enabled = False
            sName = udtGlobal.Name
            sTelephone = udtGlobal.Telephone
            sEmail = udtGlobal.Email
            lblDeactivate1.Text = udtGlobal.LicenseID.ToString
            lblDeactivate2.Text = udtGlobal.LicensePW
            txtName.Text = sName
            txtEmail.Text = sEmail
            Exit Sub
        End If
        ' Page 6 sets the Upgrade button from gbRetailMode on each visit.
        If e.Page Is tabAll.TabPages(6) Then
            btnUpgrade.Enabled = gbRetailMode
            btnSave.Enabled = False
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnDownload.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Returns at once unless gbRetailMode is set. It starts the upgrade program from gsSystemPath
    ''' only if that file exists, then stores the window state, closes help, and saves settings
    ''' through UpdateSettings and UpdateConfigSettings.
    ''' </summary>
    Private Sub btnUpgrade_Click(sender As Object, e As EventArgs) Handles btnUpgrade.Click
        If gbRetailMode = False Then Exit Sub
        Try
            Dim UpgradeFile As String = gsSystemPath & "\" & "PMUpgradeWizard70.exe"
            If File.Exists(UpgradeFile) Then Process.Start(IO.Path.GetFullPath(UpgradeFile))
            udtGlobal.WindowState = Me.WindowState
            If gbShowHelp Then frmHelp.Close()
            UpdateSettings()
            UpdateConfigSettings()
        Catch ex As Exception
            ' An error is logged without a dialog. The End in Finally then terminates the
            ' application whether or not the steps above succeeded.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            End
        End Try
    End Sub
    ''' <summary>
    ''' Builds the link first, but leaves without doing anything when there is no connection, so the
    ''' application closes only when a download is attempted. Process.Start hands the link to the
    ''' system's default handler, and settings are then saved and temporary files removed.
    ''' </summary>
    Private Sub btnDownload_Click(sender As Object, e As EventArgs) Handles btnDownload.ItemClick
        Dim DownloadLink As String

        DownloadLink = GetDownloadLink()

        If gbInternetConnection = False Then Exit Sub

        Try
            Process.Start(DownloadLink)
            udtGlobal.WindowState = Me.WindowState
            If gbShowHelp Then frmHelp.Close()
            UpdateSettings()
            UpdateConfigSettings()
            KillTempFiles()
        Catch ex As Exception
            ' As with Upgrade, the End in Finally closes the application even after a logged
            ' error.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            End
        End Try
    End Sub
    ''' <summary>
    ''' Release notes open through the default handler when gbInternetConnection is set. Otherwise a
    ''' message explains that a connection is needed, and nothing opens.
    ''' </summary>
    Private Sub lnkUpdate_Click(sender As Object, e As EventArgs) Handles lnkUpdate.Click
        Dim ReleaseNotesLink As String

        ReleaseNotesLink = GetReleaseNotesLink()

        If gbInternetConnection Then
            Process.Start(ReleaseNotesLink)
        Else
            sMsg = "An internet connection is required to access release notes.  Please connect to the internt and try again."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub
    ''' <summary>
    ''' The confirmation appears only after GetCollections returns. If it throws, no message is
    ''' shown and the exception leaves this handler.
    ''' </summary>
    Private Sub btnUpdateCollections_Click(sender As Object, e As EventArgs) Handles btnUpdateCollections.Click
        GetCollections()
        sMsg = "All purchased collections have been added to the Collections catalog."
        iResponse = CustomBox(sMsg, 1)
    End Sub

    ''' <summary>
    ''' Deactivates the installation after a yes answer (CustomBox result 2). It deletes the INI
    ''' file, builds a deactivation code and a text record, writes the record to Deactivation.txt in
    ''' gsSystemPath, opens it and exits. sProductReturn selects refund wording ("Y") or
    ''' move-to-a-new-computer wording ("N"), and any other value leaves only the header lines and
    ''' no closing message text.
    ''' </summary>
    Private Sub LockProgram()
        Dim DeactivationCode As String = ""
        Dim DeactivationText As String = ""
        Dim INIFilePath As String = ""
        Dim DeactivationDate As String = ""
        Dim ProductReturn As String = ""

        Try

            sMsg = "This command will deactivate your program and CANNOT be undone. Do you wish to continue?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse <> 2 Then Exit Sub

            'Kill INI file
            INIFilePath = gsSystemPath & "\" & GetINIFile()
            ' The INI file is removed straight after confirmation, before the code and record are
            ' built. Kill is called only when the file exists.
            If File.Exists(INIFilePath) Then Kill(INIFilePath)

            'create deactivation code
            DeactivationDate = EncryptDate()
            ' The code joins four parts with hyphens: LicenseID, ComputerID, the EncryptDate
            ' result and today's short date. With LicenseID 42 and ComputerID 7, it reads
            ' 42-7-<EncryptDate result>-<short date>, and the short date's format follows the
            ' current culture.
            DeactivationCode = udtGlobal.LicenseID & "-" & udtGlobal.ComputerID & "-" & DeactivationDate & "-" & Today.ToShortDateString

            ' The header lines copy name, telephone, email, program title and product key from
            ' udtGlobal, in the same layout the product-key save handler writes.
            DeactivationText = "Name: " & udtGlobal.Name & Environment.NewLine
            DeactivationText += "Telephone: " & udtGlobal.Telephone & Environment.NewLine
            DeactivationText += "eMail: " & udtGlobal.Email & Environment.NewLine & Environment.NewLine
            DeactivationText += "Program: " & udtGlobal.ProgramTitle & Environment.NewLine
            DeactivationText += "Product Key: " & udtGlobal.LicenseID & "-" & udtGlobal.LicensePW & Environment.NewLine
            DeactivationText += "De-activation Code: " & DeactivationCode & Environment.NewLine

            Select Case sProductReturn
                Case "Y"
                    ' ProductReturn stays empty unless txtReturn has text, so the reason line is
                    ' written either way.
                    If txtReturn.Text <> "" Then ProductReturn = txtReturn.Text
                    DeactivationText += "Reason for return: " & ProductReturn & Environment.NewLine & Environment.NewLine
                    DeactivationText += "This is your proof of product de-activation.  Please print this document for your records.  Refunds within the 90 day guarantee period WILL NOT be issued without this document." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "To receive a refund, email this document to support@patterns.example or call us at 555-010.0199.  " & Environment.NewLine & Environment.NewLine
                    DeactivationText += "The product de-activation code must be received by Sample Software, Inc. prior to the expiration of the 90 day guarantee period." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "If this program was installed on two computers, BOTH computers must be deactivated and the de-activation codes provided to Sample Software, Inc. prior to the expiration of the 90 day guarantee.  " & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Your refund will be processed by us within three business days of receipt of this document and posted back to the credit card or PayPal account used to purchase the program." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Once we have processed your refund, we have NO control whatsoever over how long it will take your credit card company or PayPal to return your funds.  Check with your credit card company or PayPal for details." & Environment.NewLine & Environment.NewLine
                Case "N"
                    DeactivationText += "Your program has been successfully de-activated." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Please send the De-activation Code to support@patterns.example so that we can reset your license record." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Once we have reset your license record, you can install and activate your program on your new computer." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Please note your Product Key.  You will need it for activation on the new computer." & Environment.NewLine & Environment.NewLine
                    DeactivationText += "Please review the Move Program articles in our Wiki at patterns.example for details on moving your program to a new computer." & Environment.NewLine & Environment.NewLine
            End Select

            ' Deleting first and then opening in append mode leaves the file holding just this
            ' record.
            Dim DeacticationFile As String = gsSystemPath & "\" & "Deactivation.txt"
            If File.Exists(DeacticationFile) Then File.Delete(DeacticationFile)

            ' Using closes the writer before the file is opened below, so the viewer gets the
            ' complete text.
            Using sw As StreamWriter = New StreamWriter(DeacticationFile, True)
                sw.WriteLine(DeactivationText)
            End Using

            Select Case sProductReturn
                Case "Y"
                    sMsg = "Your program has been successfully de-activated." & vbCrLf & vbCrLf
                    sMsg &= "If this program has been activated on more than one computer, you will need to complete the de-activation process on all other computers to receive a refund." & vbCrLf & vbCrLf
                    sMsg &= "This form has been saved to the file - DEACTIVATION.TXT - and can be found in the program folder." & vbCrLf & vbCrLf
                    sMsg &= "To receive a refund, you MUST email this document to support@patterns.example or call us at 555-010.0199." & vbCrLf & vbCrLf
                    sMsg &= "Please print this document for your records." & vbCrLf & vbCrLf

                Case "N"
                    sMsg = "Your program has been successfully deactivated.  Your de-activation Code is " & DeactivationCode & "." & vbCrLf & vbCrLf
                    sMsg &= "This form has been saved to the file - DEACTIVATION.TXT - and can be found in the program folder." & vbCrLf & vbCrLf
                    sMsg &= "Attach this file or copy and paste the text in an email and send to support@patterns.example." & vbCrLf & vbCrLf
                    sMsg &= "Once we receive your de-activation code, we will reset your license record." & vbCrLf & vbCrLf
                    sMsg &= "Please note your Product Key.  You will need it for activation on the new computer." & vbCrLf & vbCrLf
            End Select
            ' The message box appears after the file is written and before it is opened. Only the
            ' "N" message includes the code itself.
            iResponse = CustomBox(sMsg, 1)

            If File.Exists(DeacticationFile) Then
                ' Process.Start opens the text file with the system's default program for that
                ' file type.
                Process.Start(DeacticationFile)
            End If

            ' Only the move case opens the help page, and only when a connection is available.
            If sProductReturn = "N" Then 'Open Help
                Dim HelpFile As String = "https://www.patterns.example/installs/movepm7.htm"
                If gbInternetConnection Then
                    Process.Start(HelpFile)
                End If
            End If

            ' Application.Exit is inside the Try, so after a caught exception the error is logged
            ' with no dialog and the application stays open.
            Application.Exit()

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both Save product key buttons share this handler. It writes the same header lines as the
    ''' deactivation record to BackUp\&lt;Program&gt;.txt under gsSystemPath, replacing any earlier
    ''' file, then reports success and opens the file.
    ''' </summary>
    Private Sub btnSavePK_Click(sender As Object, e As EventArgs) Handles btnSavePK1.Click, btnSavePK2.Click
        Dim ProductKeyInfo As String
        Dim ProductInfoFile As String
        Dim TextFile As StreamWriter

        Try
            ProductKeyInfo = "Name: " & udtGlobal.Name & Environment.NewLine
            ProductKeyInfo = ProductKeyInfo & "Telephone: " & udtGlobal.Telephone & Environment.NewLine
            ProductKeyInfo = ProductKeyInfo & "eMail: " & udtGlobal.Email & Environment.NewLine & Environment.NewLine
            ProductKeyInfo = ProductKeyInfo & "Program: " & udtGlobal.ProgramTitle & Environment.NewLine
            ProductKeyInfo = ProductKeyInfo & "Product Key: " & udtGlobal.LicenseID & "-" & udtGlobal.LicensePW & Environment.NewLine

            ' If the BackUp folder does not exist, the StreamWriter constructor throws, and the
            ' Catch below logs it without any message to the user.
            ProductInfoFile = gsSystemPath & "\BackUp\" & udtGlobal.Program & ".txt"

            If File.Exists(ProductInfoFile) Then
                File.Delete(ProductInfoFile)
            End If

            ' Append mode on a file that was just deleted means the file holds only this text.
            TextFile = New StreamWriter(ProductInfoFile, True)
            Try
                Dim sTxt1 As String = ProductKeyInfo
                TextFile.WriteLine(sTxt1)
            Finally
                ' Finally closes the writer even if WriteLine throws, which releases the file
                ' before it is opened below.
                TextFile.Close()
            End Try

            sMsg = "Your product key has been saved to the " & udtGlobal.ProgramShortName & " BackUp folder." & vbCrLf & vbCrLf
            ' The result of CustomBox is not used here, since the box only informs.
            CustomBox(sMsg, 1)

            If File.Exists(ProductInfoFile) Then
                Process.Start(ProductInfoFile)
            End If
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Class
