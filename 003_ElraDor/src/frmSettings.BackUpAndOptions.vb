' Handles the settings form's backup, folder picker, preference options and reminder loading. Most
' check and option handlers copy one control's state into a field of the settings records
' udtGlobal, udtPrint, udtText or udtReminders, and return at once while bIsLoading is set. That
' guard keeps controls filled at load time from writing their values back. The folder tree is
' built lazily: LoadBackUp adds Desktop, Documents and drive nodes, and each selection raises
' AfterSelect, which stores the node's path in sBackUpPath and adds that folder's immediate
' subfolders. The backup button then checks sBackUpPath and copies the program's data folders
' beneath it.
Imports System.IO
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors

Partial Public Class frmSettings
    Inherits XtraForm

#Region "Back Up"

    ''' <summary>
    ''' Runs three guards before any file work, each showing a message and leaving: retail mode must
    ''' be on, a rooted folder must be chosen, and that folder must not lie inside the program
    ''' folder. Only then does it copy the charts database and five data folders under sBackUpPath.
    ''' </summary>
    Private Sub btnBackUp_Click(sender As Object, e As EventArgs) Handles btnBackUp.ItemClick
        'run code for backing up files

        If Not gbRetailMode Then
            sMsg = "This program is running in evaluation mode.  Backing up files is not available."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' sBackUpPath comes from the selected tree node's Tag. The "Computer" root node is tagged
        ' with the plain word "Computer", which is not rooted, so choosing it stops here.
        If Not Path.IsPathRooted(sBackUpPath) Then
            sMsg = "Please choose a drive or folder for the back up location."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' A substring test: if gsSystemPath were "C:\Prog", a choice of "C:\Prog\Data" contains it
        ' and is refused, as is "C:\Prog" itself.
        If InStr(sBackUpPath, gsSystemPath) > 0 Then
            sMsg = "Files cannot be backed up inside the PatternMaster program folder.  Please choose another location."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        Try
            ' The wait cursor is set on the main form, and the Finally block puts it back whether
            ' the copies succeed or throw.
            frmMain.Cursor = Cursors.WaitCursor
            Dim strFileName As String = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts.sdf"
            Dim targetFileName As String = gsSystemPath & "\BackUp\" & udtGlobal.Program & "Charts.sdf"

            ' The database file is first copied, overwriting, into the BackUp subfolder of the
            ' program folder, and only then shrunk. The copy therefore holds the file as it was
            ' before compaction. File.Copy throws if that BackUp folder does not exist, and the
            ' Catch below reports it.
            If File.Exists(strFileName) Then
                File.Copy(strFileName, targetFileName, True)
                ' SqlCeEngine.Shrink reclaims unused space in the database named by the
                ' gsChartsData connection string; Using disposes the engine afterwards.
                Using engine As New SqlCeEngine(gsChartsData)
                    engine.Shrink()
                End Using
            End If

            Dim copyFrom As String = ""
            Dim copyTo As String = ""
            Dim targetDir As DirectoryInfo

            ' Each of the five blocks repeats the same steps for one source folder. It creates a
            ' folder of the same name under the backup path, so "...\Databases\" with sBackUpPath
            ' "E:\Save" gives "E:\Save\Databases". Then, if the source exists, it hands both
            ' folders to CopyFiles.
            copyFrom = gsSystemPath & "\Databases\"
            copyTo = sBackUpPath
            ' CreateDirectory does nothing when the folder already exists, and runs before the
            ' Directory.Exists test. An empty target folder is therefore made even when the source
            ' folder is absent.
            targetDir = Directory.CreateDirectory(copyTo & "\" & New DirectoryInfo(copyFrom).Name)
            If Directory.Exists(copyFrom) Then
                CopyFiles(New DirectoryInfo(copyFrom), targetDir)
            End If

            copyFrom = gsSystemPath & "\Charts\"
            copyTo = sBackUpPath
            targetDir = Directory.CreateDirectory(copyTo & "\" & New DirectoryInfo(copyFrom).Name)
            If Directory.Exists(copyFrom) Then
                CopyFiles(New DirectoryInfo(copyFrom), targetDir)
            End If

            copyFrom = gsSystemPath & "\Layouts\"
            copyTo = sBackUpPath
            targetDir = Directory.CreateDirectory(copyTo & "\" & New DirectoryInfo(copyFrom).Name)
            If Directory.Exists(copyFrom) Then
                CopyFiles(New DirectoryInfo(copyFrom), targetDir)
            End If

            copyFrom = gsSystemPath & "\Patterns\"
            copyTo = sBackUpPath
            targetDir = Directory.CreateDirectory(copyTo & "\" & New DirectoryInfo(copyFrom).Name)
            If Directory.Exists(copyFrom) Then
                CopyFiles(New DirectoryInfo(copyFrom), targetDir)
            End If

            copyFrom = gsSystemPath & "\Summaries\"
            copyTo = sBackUpPath
            targetDir = Directory.CreateDirectory(copyTo & "\" & New DirectoryInfo(copyFrom).Name)
            If Directory.Exists(copyFrom) Then
                CopyFiles(New DirectoryInfo(copyFrom), targetDir)
            End If

            ' Reached only if no copy threw, because any exception jumps to the Catch and skips
            ' this message.
            sMsg = "Files and folders have been successfully backed up."
            iResponse = CustomBox(sMsg, 1)

        Catch w As Exception
            ' The current method's name is passed with the exception so that GeneralError can
            ' report where the failure happened.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ThisMethod, w)
        Finally
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Buttons"

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    ''' <summary>
    ''' The form is disposed before the next form is shown. An empty gsPrevFormLoadedFlag falls back
    ''' to "frmWelcome", so there is always a form to return to.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
        If gsPrevFormLoadedFlag = "" Then gsPrevFormLoadedFlag = "frmWelcome"
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)
    End Sub

#End Region

#Region "Global Printing Settings"

    Private Sub chkAllToBlack_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllToBlack.CheckedChanged
        If bIsLoading Then Exit Sub
        udtPrint.AllToBlack = chkAllToBlack.Checked
    End Sub

    ''' <summary>
    ''' When the box is unchecked, the mark style is set to -1 and both style options are disabled.
    ''' When it is checked again, the style is taken from whichever option is checked; if neither
    ''' is, PrintMarkStyle keeps its earlier value.
    ''' </summary>
    Private Sub chkSuppressPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuppressPrint.CheckedChanged
        If bIsLoading Then Exit Sub
        udtPrint.PrintMarks = chkSuppressPrint.Checked

        Select Case chkSuppressPrint.Checked
            Case False
                udtPrint.PrintMarkStyle = -1
                optMarks0.Enabled = False
                optMarks1.Enabled = False
            Case True
                If optMarks0.Checked Then
                    udtPrint.PrintMarkStyle = 0
                ElseIf optMarks1.Checked Then
                    udtPrint.PrintMarkStyle = 1
                End If
                optMarks0.Enabled = True
                optMarks1.Enabled = True
        End Select

    End Sub

    Private Sub chkUngroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkUngroup.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.UngroupOnOpenFlag = chkUngroup.Checked
    End Sub

    Private Sub chkRotate_CheckedChanged(sender As Object, e As EventArgs) Handles chkRotate.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.RotateFlag = chkRotate.Checked
    End Sub

    Private Sub chkSquare_CheckedChanged(sender As Object, e As EventArgs) Handles chkSquare.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.PrintSquare = chkSquare.Checked
    End Sub

    ''' <summary>
    ''' Both unit options share this handler and tell themselves apart by their Tag: 0 sets
    ''' RoundUnits to 3, and 1 shows the rounding warning and sets RoundUnits to 1. bUnitsChanged
    ''' records that a change was made in either case.
    ''' </summary>
    Private Sub optUnits_Click(sender As Object, e As EventArgs) Handles optUnits0.Click, optUnits1.Click
        If bIsLoading Then Exit Sub
        udtGlobal.iUnits = CInt(CType(sender, CheckEdit).Tag)
        bUnitsChanged = True

        If udtGlobal.iUnits = 0 Then
            udtGlobal.RoundUnits = 3
        ElseIf udtGlobal.iUnits = 1 Then
            sMsg = "This program uses inches to calculate and draft patterns.  " & vbCrLf & vbCrLf
            sMsg = sMsg & "Use of centimeters is for display purposes only." & vbCrLf & vbCrLf
            sMsg = sMsg & "There will be some rounding  and measuring differences when using centimeters."

            iResponse = CustomBox(sMsg, 1)

            udtGlobal.RoundUnits = 1
            ' The centimetre option is re-checked after the message box closes, so it still shows
            ' as selected.
            optUnits1.Checked = True
        End If

    End Sub

    Private Sub optLineWidth_Click(sender As Object, e As EventArgs) Handles optLineWidth1.Click, optLineWidth2.Click, optLineWidth3.Click
        Dim iLineWidth As Integer
        ' Tag is read before the loading guard and converted to Integer by implicit conversion, so
        ' each line-width option's Tag must hold a whole number.
        iLineWidth = CType(sender, CheckEdit).Tag

        If bIsLoading Then Exit Sub

        udtPrint.LineWidth = iLineWidth

    End Sub

    ''' <summary>
    ''' Unlike most handlers here, this one has no bIsLoading guard. Either option's Tag becomes the
    ''' print mark style directly.
    ''' </summary>
    Private Sub optMarks(sender As Object, e As EventArgs) Handles optMarks0.Click, optMarks1.Click

        Dim nMarkStyle As Short

        nMarkStyle = CType(sender, CheckEdit).Tag
        udtPrint.PrintMarkStyle = nMarkStyle
    End Sub

    Private Sub cmbSkin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSkin.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        ' The combo shows display names, which GetSkinNameFromDisplay turns into the stored skin
        ' name. The skin is then applied to this form and to the main form, and the main form is
        ' refreshed to repaint.
        udtGlobal.SkinName = GetSkinNameFromDisplay(cmbSkin.Text.ToString())
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        frmMain.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        frmMain.Refresh()

    End Sub

    Private Sub cmbLanguage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLanguage.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtGlobal.Language = cmbLanguage.Text.ToString()

    End Sub

    Private Sub cboFont_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFont.SelectedIndexChanged

        If bIsLoading Then Exit Sub
        udtText.FontName = cboFont.Text.ToString()
    End Sub

    Private Sub cboHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The stored height is the shown value divided by udtGlobal.dUnits, so with dUnits of 2 a
        ' choice of 1 stores 0.5. CDbl throws if the combo text is not a number.
        udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
    End Sub

    Private Sub chkPrintText_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintText.CheckedChanged
        If bIsLoading Then Exit Sub
        udtText.PrintText = chkPrintText.Checked
    End Sub

#End Region

#Region "Load Folder Files"

    ''' <summary>
    ''' Adds one child to the selected node for each immediate subfolder of Path, with the full path
    ''' in Tag and folder image 5. Deeper levels are loaded only when those children are selected in
    ''' turn.
    ''' </summary>
    Private Sub subDirs(Path As String)
        Try
            ' Errors such as a missing or denied folder are logged without a dialog and leave the
            ' node with no children. This also covers "Computer", which is not a real path.
            Dim Dirs() As String = IO.Directory.GetDirectories(Path)
            Dim d As DirectoryInfo
            Dim s As String
            Dim c As TreeNode
            Dim i As Integer = tvFolders.SelectedNode.Index
            For Each s In Dirs
                d = New DirectoryInfo(s)
                Dim path1 = d.Name
                c = tvFolders.SelectedNode.Nodes.Add(path1)
                c.ImageIndex = 5
                c.Tag = s
            Next
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ThisMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the top of the folder tree: Desktop and Documents with their special-folder paths as
    ''' Tags, then a Computer root holding one node per logical drive. Each node's Tag is what later
    ''' becomes the backup path.
    ''' </summary>
    Private Sub LoadBackUp()
        Dim sDrives() As String
        Dim i As Integer = 0
        Dim j As Integer = 0

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Try

            sDrives = Directory.GetLogicalDrives()
            Dim node As TreeNode

            node = tvFolders.Nodes.Add("Desktop")
            node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            node.ImageIndex = 0
            node.SelectedImageIndex = 0

            node = tvFolders.Nodes.Add("Documents")
            node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            node.ImageIndex = 2
            node.SelectedImageIndex = 2

            ' Root
            Dim rootNode As TreeNode
            rootNode = tvFolders.Nodes.Add("Computer")
            rootNode.Tag = "Computer"
            rootNode.ImageIndex = 1
            rootNode.SelectedImageIndex = 1

            Dim temp As TreeNode

            ' Each drive gets its own node, tagged with its root such as "C:\". Selecting the C:
            ' node raises AfterSelect, which sets sBackUpPath to "C:\" and loads its subfolders.
            For i = sDrives.GetLowerBound(0) To sDrives.GetUpperBound(0)
                temp = rootNode.Nodes.Add(sDrives(i))
                temp.Tag = sDrives(i)

                SetTVIcon(temp)

                ' Tags are compared in lower case, so "C:\" matches here.
                If LCase(CStr(temp.Tag)) = "c:\" Then
                    tvFolders.SelectedNode = temp
                    tvFolders.SelectedNode.EnsureVisible()
                    tvFolders.SelectedNode.Expand()
                End If

            Next


            Dim lNodeCount As Integer
            ' GetSubNodes returns a count and fills FileNodes. The loop below walks that list one
            ' level at a time, joining the names with "\".
            lNodeCount = GetSubNodes()

            Static FolderPath As String = ""

            ' Starts from the first two entries (j is still 0 here). If FileNodes held "C:",
            ' "Users" and "Ann", the path to find would be "C:\Users", and after a match
            ' "C:\Users\Ann".
            FolderPath = FileNodes(j) & "\" & FileNodes(j + 1)
            For j = 0 To lNodeCount - 1
                ' Selecting a found node raises AfterSelect, which adds its subfolders. The next,
                ' longer path can only be found because that child level now exists. If a level is
                ' not found, the path is not extended, and later passes search for the same path
                ' again.
                If SearchForNode(FolderPath) = True Then
                    tvFolders.SelectedNode = SearchNode
                    tvFolders.SelectedNode.Expand()
                    tvFolders.SelectedNode.EnsureVisible()
                    If tvFolders.SelectedNode Is Nothing Then
                        Exit Sub
                    Else
                        ' varDirectory follows the deepest folder selected so far.
                        varDirectory = tvFolders.SelectedNode.Tag
                        FolderPath = FolderPath & "\" & FileNodes(j + 2)
                    End If
                End If
            Next j

        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ThisMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every selection, including those made in code. The old children are cleared before
    ''' subDirs adds them again, so selecting the same node twice does not duplicate folders.
    ''' </summary>
    Private Sub folderTree_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvFolders.AfterSelect

        sBackUpPath = tvFolders.SelectedNode.Tag
        tvFolders.SelectedNode.Nodes.Clear()

        If Not (sBackUpPath Is Nothing) Then
            subDirs(sBackUpPath)
        End If

        ' Sets the tree's default selected image, used by nodes that do not set their own.
        tvFolders.SelectedImageIndex = 6

    End Sub

    ''' <summary>
    ''' Tags longer than four characters are treated as folders. Drive roots like "C:\" are three
    ''' characters and get a drive image instead.
    ''' </summary>
    Private Sub SetTVIcon(ByVal Nodx As TreeNode)

        If Len(Nodx.Tag) > 4 Then
            'Set the image index to the default folder
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        Else
            'If the node tag was not a directory,
            'then Nodx.Tag was a drive
            'Set the image to the proper drive icon
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        End If

    End Sub

    ''' <summary>
    ''' The drive name is not examined: every drive gets image 3.
    ''' </summary>
    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        ''======================================================         
        'PURPOSE: Gets  the drive image assigned
        'to the treeview.

        Dim iIconSel As Integer = 3
        'Set the icon to the HardDrive icon

        DriveImageIndex = iIconSel
    End Function

    ''' <summary>
    ''' Stores the match in the form-level SearchNode, which LoadBackUp then selects. The result is
    ''' True only when a node was found.
    ''' </summary>
    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean

        ''======================================================         
        'PURPOSE: Searches for node based on its path.

        SearchForNode = False
        SearchNode = FindNode(strNodeTag)

        If Not SearchNode Is Nothing Then SearchForNode = True

    End Function

    ''' <summary>
    ''' A depth-first search that tries each top-level node and then its whole subtree before the
    ''' next, returning the first node whose Tag text equals the path. The match is exact and
    ''' case-sensitive. The search relies on every node having a Tag, and each node added in this
    ''' file sets one.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode

        ''======================================================         
        'PURPOSE: Finds node based on its path.

        Dim tn As TreeNode
        For Each currentNode As TreeNode In tvFolders.Nodes
            If currentNode.Tag.ToString = strNodeTag Then
                Return currentNode
            Else

                tn = FindNodeRecursive(currentNode, strNodeTag)
                If Not tn Is Nothing Then
                    Return tn
                End If
            End If
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Same comparison applied to the children of n, going down through each child's own children
    ''' before moving to the next sibling. It returns Nothing when no descendant matches.
    ''' </summary>
    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode

        ''======================================================         
        'PURPOSE: Used to recursively search through the nodes

        Dim t As TreeNode
        For Each currentNode As TreeNode In n.Nodes
            If currentNode.Tag.ToString = strNodeTag Then
                Return currentNode
            Else
                t = FindNodeRecursive(currentNode, strNodeTag)

                If Not t Is Nothing Then
                    Return t
                End If
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "Lock Program"

    Private Sub btnLock_Click(sender As Object, e As EventArgs) Handles btnLock.ItemClick
        LockProgram()

    End Sub

    ''' <summary>
    ''' Both lock options share this handler, keyed by Tag. Tag 1 sets sProductReturn to "N" and
    ''' hides the return fields; Tag 2 sets it to "Y" and shows them.
    ''' </summary>
    Private Sub optLock1_CheckedChanged(sender As Object, e As EventArgs) Handles optLock1.Click, optLock2.Click

        Select Case CInt(CType(sender, CheckEdit).Tag)
            Case 1
                'lock product
                sProductReturn = "N"
                lblReturn.Visible = False
                Me.txtReturn.Visible = False

            Case 2
                'return product
                sProductReturn = "Y"
                lblReturn.Visible = True
                txtReturn.Visible = True

        End Select

    End Sub

#End Region

#Region "Skins"

    ''' <summary>
    ''' The list holds display names, and the current skin is shown through SetSkinNameForDisplay,
    ''' the reverse of the mapping used when a skin is chosen. Setting Text can raise
    ''' SelectedIndexChanged; while bIsLoading is True, that handler returns without changing
    ''' settings.
    ''' </summary>
    Private Sub LoadSkins()
        '======================================================         
        'PURPOSE:  Loads available skins into combobox.

        cmbSkin.Properties.Items.Add("Metropolis")
        cmbSkin.Properties.Items.Add("Win 7 Classic")
        cmbSkin.Properties.Items.Add("Mac Skin")
        cmbSkin.Properties.Items.Add("Stitches")
        cmbSkin.Properties.Items.Add("Black")
        cmbSkin.Properties.Items.Add("Blue")
        cmbSkin.Properties.Items.Add("Gray")
        cmbSkin.Properties.Items.Add("Silver")
        cmbSkin.Properties.Items.Add("Pink")
        cmbSkin.Properties.Items.Add("Springtime")
        cmbSkin.Properties.Items.Add("Summertime")
        cmbSkin.Properties.Items.Add("Valentine")
        cmbSkin.Properties.Items.Add("Halloween")
        cmbSkin.Properties.Items.Add("Christmas")

        cmbSkin.Text = SetSkinNameForDisplay(udtGlobal.SkinName)

    End Sub

    Private Sub LoadLanguageCombo()
        '======================================================         
        'PURPOSE:  Loads available languages into combobox.

        cmbLanguage.Properties.Items.Add("English")
        cmbLanguage.Properties.Items.Add("Chinese")
        cmbLanguage.Properties.Items.Add("French")
        cmbLanguage.Properties.Items.Add("German")
        cmbLanguage.Properties.Items.Add("Spanish")

        ' The stored language text is shown as is, whether or not it is one of the five listed
        ' names.
        cmbLanguage.Text = udtGlobal.Language

    End Sub

#End Region

#Region "Fit Options"

    Private Sub chkSetDefaults_CheckedChanged(sender As Object, e As EventArgs) Handles chkSetFitDefaults.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.SetFitDefaults = chkSetFitDefaults.Checked
    End Sub

    Private Sub chkAddNotes_CheckedChanged(sender As Object, e As EventArgs) Handles chkAddNotes.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.AddNotes = chkAddNotes.Checked
    End Sub

    Private Sub chkSaveFiles_CheckedChanged(sender As Object, e As EventArgs) Handles chkSaveFiles.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.SaveFiles = chkSaveFiles.Checked
    End Sub


#End Region

#Region "Save Options"

    Private Sub chkReviewSummary_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeams.CheckedChanged, chkReviewSummary.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.ReviewSummary = chkReviewSummary.Checked
    End Sub

    Private Sub chkSeams_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeams.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.PrintNoSeams = chkSeams.Checked
    End Sub

    Private Sub chkGuideSheet_CheckedChanged(sender As Object, e As EventArgs) Handles chkGuideSheet.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.ReviewGuideSheet = chkGuideSheet.Checked
    End Sub

    Private Sub chkPrintMarks_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintMarks.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.PrintMarks = chkPrintMarks.Checked
    End Sub

    Private Sub chkUpdate_CheckedChanged(sender As Object, e As EventArgs) Handles chkUpdate.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.CheckUpdate = chkUpdate.Checked
    End Sub

    Private Sub chkCollections_CheckedChanged(sender As Object, e As EventArgs) Handles chkCollections.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.UpdateCollections = chkCollections.Checked
    End Sub

    Private Sub chkPrintPDF_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrintPDF.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.PrintPDF = chkPrintPDF.Checked
    End Sub

#End Region

#Region "Measure Options"

    Private Sub chkMeasurements_CheckedChanged(sender As Object, e As EventArgs) Handles chkMeasurements.CheckedChanged
        If bIsLoading Then Exit Sub
        udtReminders.TakeMeas = chkMeasurements.Checked

    End Sub

#End Region

#Region "Interface Options"

    Private Sub chkTouchMode_CheckedChanged(sender As Object, e As EventArgs) Handles chkTouchMode.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.TouchMode = chkTouchMode.Checked
    End Sub

    Private Sub chkFitDefaults_CheckedChanged(sender As Object, e As EventArgs) Handles chkFitDefaults.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.OpenFitDefaultsFlag = chkFitDefaults.Checked
    End Sub

    Private Sub chkOptionalData_CheckedChanged(sender As Object, e As EventArgs) Handles chkOptionalData.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.OptionalDataFlag = chkOptionalData.Checked
    End Sub

    ''' <summary>
    ''' Both interface options raise CheckedChanged, including the one being cleared, so the handler
    ''' may run twice per switch. The same Tag value goes into both udtGlobal and udtDefault.
    ''' </summary>
    Private Sub optInterface0_CheckedChanged(sender As Object, e As EventArgs) Handles optInterface1.CheckedChanged, optInterface0.CheckedChanged
        If bIsLoading Then Exit Sub
        udtGlobal.InterfaceStyle = CInt((CType(sender, CheckEdit).Tag))
        udtDefault.InterfaceStyle = udtGlobal.InterfaceStyle
    End Sub


#End Region

#Region "Reminders"

    ''' <summary>
    ''' Fills each of the five reminder rows only when its saved text is not empty. It sets the
    ''' text, the on/off check and the timing phrase, enables the combo, switches the add button
    ''' image and enables delete. Empty rows keep their designer state.
    ''' </summary>
    Private Sub SetRemindersOnLoad()

        If Not udtReminders.RemText1 = "" Then
            txtReminder1.Text = udtReminders.RemText1
            chkOn1.Checked = udtReminders.RemOn1
            cmbReminder1.Enabled = True

            ' RemShow values 0 to 3 map to the four timing phrases; any other value leaves the
            ' combo text unchanged.
            Select Case udtReminders.RemShow1
                Case 0
                    'when saving or printing
                    cmbReminder1.Text = "when saving or printing"
                Case 1
                    'when setting defaults
                    cmbReminder1.Text = "when setting defaults"
                Case 2
                    'when saving measurements
                    cmbReminder1.Text = "when saving measurements"
                Case 3
                    'before exiting the program
                    cmbReminder1.Text = "before exiting the program"
            End Select

            btnAdd1.Image = My.Resources.update
            btnDelete1.Enabled = True

        End If

        If Not udtReminders.RemText2 = "" Then
            txtReminder2.Text = udtReminders.RemText2
            chkOn2.Checked = udtReminders.RemOn2
            cmbReminder2.Enabled = True

            Select Case udtReminders.RemShow2
                Case 0
                    'when saving or printing
                    cmbReminder2.Text = "when saving or printing"
                Case 1
                    'when setting defaults
                    cmbReminder2.Text = "when setting defaults"
                Case 2
                    'when saving measurements
                    cmbReminder2.Text = "when saving measurements"
                Case 3
                    'before exiting the program
                    cmbReminder2.Text = "before exiting the program"
            End Select

            btnAdd2.Image = My.Resources.update
            btnDelete2.Enabled = True

        End If

        If Not udtReminders.RemText3 = "" Then
            txtReminder3.Text = udtReminders.RemText3
            chkOn3.Checked = udtReminders.RemOn3
            cmbReminder3.Enabled = True

            Select Case udtReminders.RemShow3
                Case 0
                    'when saving or printing
                    cmbReminder3.Text = "when saving or printing"
                Case 1
                    'when setting defaults
                    cmbReminder3.Text = "when setting defaults"
                Case 2
                    'when saving measurements
                    cmbReminder3.Text = "when saving measurements"
                Case 3
                    'before exiting the program
                    cmbReminder3.Text = "before exiting the program"
            End Select

            btnAdd3.Image = My.Resources.update
            btnDelete3.Enabled = True

        End If

        If Not udtReminders.RemText4 = "" Then
            txtReminder4.Text = udtReminders.RemText4
            chkOn4.Checked = udtReminders.RemOn4
            cmbReminder4.Enabled = True

            Select Case udtReminders.RemShow4
                Case 0
                    'when saving or printing
                    cmbReminder4.Text = "when saving or printing"
                Case 1
                    'when setting defaults
                    cmbReminder4.Text = "when setting defaults"
                Case 2
                    'when saving measurements
                    cmbReminder4.Text = "when saving measurements"
                Case 3
                    'before exiting the program
                    cmbReminder4.Text = "before exiting the program"
            End Select

            btnAdd4.Image = My.Resources.update
            btnDelete4.Enabled = True

        End If

        If Not udtReminders.RemText5 = "" Then
            txtReminder5.Text = udtReminders.RemText5
            chkOn5.Checked = udtReminders.RemOn5
            cmbReminder5.Enabled = True

            Select Case udtReminders.RemShow5
                Case 0
                    'when saving or printing
                    cmbReminder5.Text = "when saving or printing"
                Case 1
                    'when setting defaults
                    cmbReminder5.Text = "when setting defaults"
                Case 2
                    'when saving measurements
                    cmbReminder5.Text = "when saving measurements"
                Case 3
                    'before exiting the program
                    cmbReminder5.Text = "before exiting the program"
            End Select

            btnAdd5.Image = My.Resources.update
            btnDelete5.Enabled = True

        End If

        ' The combo lists are filled only after the rows have had their text set, so the shown
        ' text above does not depend on these items. Each call adds the three phrases again to
        ' every combo.
        LoadReminderCombos()

    End Sub

    Private Sub LoadReminderCombos()
        'populate combo
        cmbReminder1.Properties.Items.Add("when saving or printing")
        cmbReminder1.Properties.Items.Add("when setting defaults")
        cmbReminder1.Properties.Items.Add("when saving measurements")
        cmbReminder2.Properties.Items.Add("when saving or printing")
        cmbReminder2.Properties.Items.Add("when setting defaults")
        cmbReminder2.Properties.Items.Add("when saving measurements")
        cmbReminder3.Properties.Items.Add("when saving or printing")
        cmbReminder3.Properties.Items.Add("when setting defaults")
        cmbReminder3.Properties.Items.Add("when saving measurements")
        cmbReminder4.Properties.Items.Add("when saving or printing")
        cmbReminder4.Properties.Items.Add("when setting defaults")
        cmbReminder4.Properties.Items.Add("when saving measurements")
        cmbReminder5.Properties.Items.Add("when saving or printing")
        cmbReminder5.Properties.Items.Add("when setting defaults")
        cmbReminder5.Properties.Items.Add("when saving measurements")

    End Sub

#End Region

End Class
