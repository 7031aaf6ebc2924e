' Shows a dialog for browsing folders and recent files, previewing the chosen file, and then
' opening it into the active drawing or merging it in. On load, the folder tree is built from the
' desktop, documents and drive roots. The tree is then expanded along the path from the previous
' session and the recent-files list is filled. Selecting a tree node lists its subfolders and
' files. A single click previews a file in the form's own CAD1 control, and Open or a double-click
' hands the path to OpenFile. OpenFile loads or merges the file into gActiveCAD according to
' glCurrUserTool, resets the undo chain and disposes the form.
Imports System.IO
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports PatternEditor70.modPECommands
Imports PatternEditor70.modPEFunctionCalls
Imports PatternEditor70.modPEGlobals
Imports PatternEditor70.modPEStructures
Imports PatternEditor70.modPEUtilities
Imports PatternEditor70.Settings

''' <summary>
''' Modal open/merge dialog whose result is applied straight to the global drawing, not returned to
''' the caller.
''' </summary>
Public Class frmOpen

    ''' <summary>
    ''' Set by the recent-list handler so that OpenFile reads the path from lstRecentFiles instead
    ''' of the folder list. A click on a file in the folder list clears it again.
    ''' </summary>
    Dim bRecentFile As Boolean = False
    Dim bFindFile As Boolean = False
    Dim sFileName As String = ""
    Dim sPathName As String = ""
    Dim SearchFlag As Integer = 0
    Dim iFileListClickedFlag As Integer = 0
    ''' <summary>
    ''' True while frmOpen_Load runs, so the recent-list handler ignores the index changes the load
    ''' itself causes.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    ''' <summary>
    ''' Path of the undo snapshot written right after a file is opened.
    ''' </summary>
    Dim sUndoFileName As String = ""
    ''' <summary>
    ''' Result slot of SearchForNode, read by frmOpen_Load after a successful search.
    ''' </summary>
    Dim SearchNode As TreeNode = Nothing
    Dim varDirectory As String = ""

    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i, j As Integer
        Dim strAllDrives() As String
        Dim nodex, nodeComp As TreeNode
        Dim subNodes As Integer

        ' Raised first so that clearing and resetting lstRecentFiles below does not trigger a
        ' preview.
        bIsLoading = True

        '------------------------------------------------------------------------------------
        ' Set the form's background color.
        '------------------------------------------------------------------------------------
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        ' Only the Metropolis skin enlarges the form, by 40 in height and 25 in width; every other
        ' skin keeps the designed size.
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                ' Increase the size of the form.
                Me.Height = Me.Height + 40
                Me.Width = Me.Width + 25
        End Select

        '------------------------------------------------------------------------------------
        ' Set the title of the form based upon the task being performed.
        '------------------------------------------------------------------------------------
        Select Case glCurrUserTool
            ' The tool code picks the title: 2086 gives "Open File", 2084 gives "Merge File", and
            ' any other value leaves the designer title.
            Case 2086
                Me.Text = udtGlobal.ProgramTitle & ": Open File"
            Case 2084
                Me.Text = udtGlobal.ProgramTitle & ": Merge File"
        End Select

        chkUngroup.Checked = udtGlobal.UngroupOnOpenFlag

        ' In release mode the label that sets gbShowAllFiles is left blank, so it shows no text.
        If gbReleaseMode = True Then
            lblShowFiles.Text = ""
        End If

        '------------------------------------------------------------------------
        ' Set the coordinate data on or off.
        '------------------------------------------------------------------------
        CAD1.SetConstructionPoint(False)

        '------------------------------------------------------------------------------------
        ' Redraw the User Interface.
        '------------------------------------------------------------------------------------
        CAD1.RedrawTool()

        '------------------------------------------------------------------------------------
        ' Turn off scroll bars.
        '------------------------------------------------------------------------------------
        CAD1.ShowScrollBars(False)

        '------------------------------------------------------------------------------------
        ' Keyboard focus is lost when bringing up a modal dialog box.
        '------------------------------------------------------------------------------------
        CAD1.SetAutoFocus(False)

        Try
            ' GetLogicalDrives returns roots in the form "C:\", which is why the test below
            ' compares the tag with "c:\"; a system without drive letters has the one root "/".
            strAllDrives = System.IO.Directory.GetLogicalDrives      ' get logical drives on PC
            ' Each top-level node carries a folder path in its Tag, so folderTree_AfterSelect
            ' lists it like any other folder.
            Dim desktopNode As TreeNode = TreeView.Nodes.Add("Desktop")  'add a node called Desktop into tree
            desktopNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) ' Set the tag property of that node to the desktop path on the client machine.
            desktopNode.ImageIndex = 0
            desktopNode.SelectedImageIndex = 0
            Dim documentsNode As TreeNode = TreeView.Nodes.Add("Documents") 'add a node called documents into tree
            documentsNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal) ' Set the tag property of that node to the documents path on the client machine
            documentsNode.ImageIndex = 2
            documentsNode.SelectedImageIndex = 2

            Dim downLoadsNode As TreeNode = TreeView.Nodes.Add("Downloads") 'add a node called downloads into tree
            downLoadsNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal) ' Set the tag property of that node to the documents path on the client machine
            downLoadsNode.ImageIndex = 2
            downLoadsNode.SelectedImageIndex = 2

            ' The Computer node's tag is not a path; folderTree_AfterSelect tests for this value
            ' to avoid listing it.
            nodeComp = TreeView.Nodes.Add("Computer")      ' add node computer to tree
            nodeComp.Tag = "Computer"
            nodeComp.ImageIndex = 1                     ' add icon for computer
            nodeComp.SelectedImageIndex = 1
            '---add node for each local drive
            For i = strAllDrives.GetLowerBound(0) To strAllDrives.GetUpperBound(0)
                nodex = nodeComp.Nodes.Add(strAllDrives(i))
                nodex.Tag = strAllDrives(i)
                SetTVIcon(nodex)
                ' Selecting the drive node fires AfterSelect, which loads the drive's subfolders
                ' as children, so the path search below has nodes to find.
                If LCase(nodex.Tag) = "c:\" Or nodex.Tag = "/" Then
                    TreeView.SelectedNode = nodex
                    TreeView.SelectedNode.EnsureVisible()       'Make sure the node is not collapsed.
                    TreeView.SelectedNode.Expand()              'Expand the node so it's sub-nodes are visible.
                End If
            Next

            ' subNodes is the number of path steps to walk; FileNodes supplies the pieces, one per
            ' step.
            subNodes = GetSubNodes()
            Static strTempDirectory As String = ""

            j = 0
            ' Seeds the search with the first two pieces; for example, if FileNodes held "C:",
            ' "Data" and "Patterns", the first tag sought is "C:\Data", then "C:\Data\Patterns".
            strTempDirectory = FileNodes(j) & "\" & FileNodes((j + 1))
            ' Expand tree to show all directories of selected file in previous edit session.
            For j = 0 To (subNodes - 1)
                If SearchForNode(strTempDirectory) = True Then
                    ' Setting SelectedNode raises AfterSelect, which loads this folder's
                    ' subfolders, so the next, deeper tag can be found on the next pass.
                    Me.TreeView.SelectedNode = SearchNode
                    Me.TreeView.SelectedNode.Expand()
                    Me.TreeView.SelectedNode.EnsureVisible()
                    If Me.TreeView.SelectedNode Is Nothing Then Exit Sub
                    varDirectory = CStr(TreeView.SelectedNode.Tag)
                    ' A tag equal to "C:\" is not extended further.
                    If strTempDirectory.ToUpper <> "C:\" Then
                        strTempDirectory = strTempDirectory & "\" & FileNodes((j + 2))
                    End If
                End If
            Next j

            lstRecentFiles.Items.Clear()
            GetRecentFiles()

            ' The recent list has 20 slots, 0 to 19; empty slots are skipped, so the list box may
            ' hold fewer entries.
            For i = 0 To 19
                If gsRecentFiles(i) <> "" Then
                    lstRecentFiles.Items.Add(gsRecentFiles(i))
                End If
            Next
            ' No recent entry starts selected, so nothing is previewed until the user picks one.
            lstRecentFiles.SelectedIndex = -1

            ' Cleared only after the lists are filled; from here on, recent-list selections
            ' preview and mark bRecentFile.
            bIsLoading = False
        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strRoutine, excError)
        End Try

    End Sub

    Private Sub folderTree_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView.AfterSelect

        Dim str As String

        Try
            ' Every node this form adds has a Tag, either a path or "Computer", so ToString has a
            ' value to read.
            str = TreeView.SelectedNode.Tag.ToString
            If str Is Nothing Then Exit Sub 'If no tag, exit Sub
            If CheckIllegalChars(str) = True Then Exit Sub ' check for invalid characters
            If str IsNot "Computer" Then ' Skip the "Computer" node
                ' Children are rebuilt on every selection, so the tree shows the folder as it is
                ' on disk at that moment.
                TreeView.SelectedNode.Nodes.Clear()
                subDirs(str) ' Check for child (horizontal) nodes
                getFiles(str) ' Get files and place into vertical panel (list view)
            End If
            ' Every node without its own SelectedImageIndex then shows icon 6 when selected.
            TreeView.SelectedImageIndex = 6
        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strRoutine, excError)
        End Try

    End Sub

    Private Sub SetTVIcon(Nodx As TreeNode)
        ' Tags of four characters or fewer are treated as drive roots: "C:\" has length 3 and "/"
        ' length 1, so both get the drive icon, while any longer path gets folder icons 5 and 6.
        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag) 'Drive icon
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        End If
    End Sub

    Private Sub lvwFiles_Click(sender As Object, e As EventArgs) Handles lvwFiles.Click
        Dim sFileSelected As String = ""
        Dim sExtension As String = ""
        Dim bIsValid As Boolean = False
        Dim strDirectory As String
        ' The file path is rebuilt from the selected folder's tag plus the item text, not from the
        ' item's own Tag.
        strDirectory = CStr(TreeView.SelectedNode.Tag)

        Try
            ' The preview control is cleared on every click, so it shows at most one file.
            CAD1.ClearDrawing()

            If lvwFiles.SelectedItems.Count = 1 Then
                ' A list click makes OpenFile take its path from the file list instead of the
                ' recent list.
                bRecentFile = False
                sFileSelected = strDirectory & "\" & lvwFiles.SelectedItems(0).Text
                sExtension = GetFileExtension(sFileSelected)
                sExtension = sExtension.ToLower
                ' Images are added as a bitmap entity, .las, .sym and .pat go through LoadLAS, and
                ' any other extension is treated as DXF.
                Select Case sExtension
                    Case ".bmp", ".jpg", ".png"
                        bIsValid = CAD1.AddBitmapEntity(sFileSelected)
                    Case ".las", ".sym", ".pat"
                        bIsValid = CAD1.LoadLAS(sFileSelected)
                    Case Else
                        bIsValid = CAD1.LoadDXF(sFileSelected)
                End Select
                ' Fits the whole preview into the control's view.
                CAD1.ZoomAllTool()
            End If

        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(strRoutine, excError)
        End Try

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Close the form.
        Me.Dispose()
    End Sub

    Private Sub chkUngroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkUngroup.CheckedChanged
        ' Writes the global immediately; OpenFile copies the checkbox again before it uses the
        ' flag.
        udtGlobal.UngroupOnOpenFlag = chkUngroup.Checked
    End Sub

    Private Sub lstRecentFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRecentFiles.SelectedIndexChanged

        ' Skips the preview while frmOpen_Load is filling the list.
        If bIsLoading = True Then Exit Sub
        Dim sFileSelected As String = ""
        Dim sExtension As String = ""
        Dim bIsValid As Boolean = False
        Dim strDirectory As String

        strDirectory = CStr(TreeView.SelectedNode.Tag)

        CAD1.ClearDrawing()

        If lstRecentFiles.SelectedItems.Count = 1 Then
            ' The list item text is a full path, so it is loaded as is, without the tree's folder.
            sFileSelected = lstRecentFiles.SelectedItem.ToString
            sExtension = GetFileExtension(sFileSelected)
            sExtension = sExtension.ToLower
            ' This list also accepts .jpeg as an image and .lyt as a LAS-type file.
            Select Case sExtension
                Case ".bmp", ".jpg", ".jpeg", ".png"
                    bIsValid = CAD1.AddBitmapEntity(sFileSelected)
                Case ".las", ".sym", ".pat", ".lyt"
                    bIsValid = CAD1.LoadLAS(sFileSelected)
                Case Else
                    bIsValid = CAD1.LoadDXF(sFileSelected)
            End Select
            CAD1.ZoomAllTool()
        End If

        ' Set on every selection change after loading, so OpenFile reads lstRecentFiles until a
        ' file-list click clears the flag.
        bRecentFile = True
        bFindFile = False

    End Sub

    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        Dim returnValue As Integer = 0

        ' Every drive gets icon 3, whatever its name.
        returnValue = 3
        Return returnValue

    End Function

    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean
        ' Stores the match in SearchNode so the caller can use the node after a True result.
        SearchNode = FindNode(strNodeTag)

        If SearchNode IsNot Nothing Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Searches depth first from each root in order and returns the first node whose tag equals
    ''' strNodeTag exactly; it returns Nothing when no node matches.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode

        Dim tnRoot As TreeNode = Nothing
        Dim node As TreeNode = Nothing

        For Each node In TreeView.Nodes
            ' The comparison is case-sensitive string equality, so "c:\data" does not match
            ' "C:\Data".
            If (node.Tag.ToString() = strNodeTag) Then
                Return node

            Else
                tnRoot = FindNodeRecursive(node, strNodeTag)

                If (tnRoot IsNot Nothing) Then
                    Return tnRoot
                End If

            End If

        Next

        Return Nothing

    End Function

    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode

        Dim node As TreeNode = Nothing
        Dim myTnReturn As TreeNode = Nothing

        ' Each child is tested before its own subtree, so a shallower match found earlier wins.
        For Each node In n.Nodes
            If (node.Tag.ToString() = strNodeTag) Then
                Return node
            Else
                myTnReturn = FindNodeRecursive(node, strNodeTag)

                If (myTnReturn IsNot Nothing) Then
                    Return myTnReturn
                End If

            End If

        Next

        Return Nothing

    End Function

    Private Sub subDirs(ByVal Path As String)
        'used by the folderTree_AfterSelect event
        Dim ImgIndex As Integer
        Try
            ' Only one level of subfolders is added; deeper levels appear when a child is selected
            ' in turn.
            Dim subdirectoryEntries() As String = Directory.GetDirectories(Path)
            ImgIndex = TreeView.SelectedNode.Index ' Get index of node clicked to get its image icon 
            Dim subdirectory As String
            For Each subdirectory In subdirectoryEntries
                Dim di As New DirectoryInfo(subdirectory)
                Dim Directory As String = di.Name
                Dim ChildTN As TreeNode = TreeView.SelectedNode.Nodes.Add(Directory)
                ChildTN.ImageIndex = 5
                ' The tag holds the full path, which later selections, FindNode and file paths
                ' rely on.
                ChildTN.Tag = subdirectory
            Next
        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' A folder that cannot be read raises here and is reported, leaving the node with no
            ' children.
            GeneralError(strRoutine, excError)
        End Try
    End Sub

    Private Sub getFiles(ByVal Path As String)
        'used by the folderTree_AfterSelect event

        Dim subDirEntries(), fileName, fileDate As String
        Dim fileNameOnly As String
        Dim fileI As ListViewItem

        Try
            ' Files are read before the list is cleared, so a failing read keeps the previous
            ' listing.
            subDirEntries = Directory.GetFiles(Path)  'get the subdirectory entries
            lvwFiles.Items.Clear()          ' delete current items for refreshing of listview data.
            ' Remembered so that OpenFile can save it as the last open path.
            sPathName = Path
            For Each fileName In subDirEntries                      'populate listview with subdirectory entries
                fileI = New ListViewItem
                Dim fi As New FileInfo(fileName)
                fileNameOnly = fi.Name
                ' Only files that pass IsFileExtensionValid are listed; the rest are skipped.
                If IsFileExtensionValid(fi.Name) = True Then
                    fileDate = fi.LastWriteTime.Date.ToShortDateString
                    fileI.Text = fileNameOnly
                    fileI.SubItems.Add(fileDate)
                    ' Each item shows the name and last-write date, and its Tag keeps the full
                    ' path.
                    lvwFiles.Items.Add(fileI).Tag = fileName
                    fileI = Nothing
                End If
            Next
        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strRoutine, excError)
        End Try
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles lblShowFiles.Click
        gbShowAllFiles = True
    End Sub

    '   --------------------------------------------------------------------------------------------------------------------------
    '   Added 03/09/10
    '   Procedure called to sort the columns when clicked.
    '   --------------------------------------------------------------------------------------------------------------------------
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwFiles.ColumnClick

        ' Static, so the same sorter and its sort direction survive between column clicks.
        Static mlvwItemSorter As modSort.ListViewItemSorterClass

        If mlvwItemSorter Is Nothing Then
            mlvwItemSorter = New modSort.ListViewItemSorterClass
        End If

        mlvwItemSorter.CultureInfoName = "iv"
        mlvwItemSorter.Column = e.Column
        mlvwItemSorter.ColumnType = mlvwItemSorter.DetectColumnType(lvwFiles, e.Column)
        mlvwItemSorter.CompareMethod = CompareMethod.Binary
        mlvwItemSorter.CompareFromLeftToDiff = False

        ' Each click flips the direction, so clicking a column twice sorts it one way and then the
        ' other.
        mlvwItemSorter.InvertSortOrder()
        'the Sort method of the Listview is binding the
        'IComparer Interface and call automaticaly
        'the Compare Function of the sorter as often as needed
        'sort the items based on the compare return values
        If lvwFiles.ListViewItemSorter Is Nothing Then
            lvwFiles.ListViewItemSorter = mlvwItemSorter
        Else
            lvwFiles.Sort()
        End If

    End Sub

    ''' <summary>
    ''' The Open button and a double-click in the file list both open the selected file.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, lvwFiles.DoubleClick

        OpenFile()

    End Sub

    ''' <summary>
    ''' Resolves the chosen path, loads or merges it into gActiveCAD by mode, resets the undo chain,
    ''' optionally explodes blocks, updates the sloper button and closes the dialog.
    ''' </summary>
    Private Sub OpenFile()
        ' Open the file selected.

        Dim strMessage As String = ""
        Dim iRetVal As Integer = 0
        Dim ptMaxBP As New Point2d
        Dim ptNewBP As New Point2d
        Dim ptCurrBP As New Point2d
        Dim sFileSelected As String = ""
        Dim sExtension As String = ""
        Dim bIsValid As Boolean = False
        Dim strDirectory As String
        strDirectory = CStr(TreeView.SelectedNode.Tag)

        '------------------------------------------------------------------------
        ' Make sure a file has been selected.
        '------------------------------------------------------------------------

        Try
            ' A recent-list pick is opened unless a file was clicked in the file list after it.
            If bRecentFile = True Then
                ' Recent entries are full paths, so the name, folder and extension are all split
                ' from this text.
                sFileSelected = Trim(lstRecentFiles.Text)

                ' Hide this form.
                Me.Hide()
                gsDrawingName = Path.GetFileName(sFileSelected)
                sPathName = Path.GetDirectoryName(sFileSelected)
                sExtension = GetFileExtension(sFileSelected)
                sExtension = sExtension.ToLower
                udtGlobal.LastOpenPath = sPathName
                UpdateSettings()
            Else
                ' Without a selection the user is told to pick a file and the dialog stays open.
                If lvwFiles.SelectedItems.Count = 0 Then
                    strMessage = "Please select a PatternMaster .las file to open."
                    iRetVal = CustomBox(strMessage, 1)
                    Exit Sub
                Else
                    ' Hide this form.
                    Me.Hide()
                    ' Only the open mode takes the drawing name from the list; a merge keeps the
                    ' current name.
                    If glCurrUserTool = 2086 Then
                        gsDrawingName = lvwFiles.SelectedItems.Item(0).Text
                    End If
                    sFileSelected = strDirectory & "\" & lvwFiles.SelectedItems(0).Text
                    sExtension = GetFileExtension(sFileSelected)
                    sExtension = sExtension.ToLower
                    udtGlobal.LastOpenPath = sPathName
                    UpdateSettings()
                End If
            End If

            udtGlobal.UngroupOnOpenFlag = chkUngroup.Checked

            ' A zero tool code is treated as a plain open.
            If glCurrUserTool = 0 Then
                glCurrUserTool = 2086
            End If

            Select Case glCurrUserTool
                Case 2086
                    If gActiveCAD.IsDrawingEmpty() = False Then
                        ' clear drawing screen before opening existing DXF file ?
                        strMessage = "Clear the drawing screen before opening file?"
                        iRetVal = CustomBox(strMessage, 2)
                        ' A reply of 2 from CustomBox clears the drawing and loads the file fresh;
                        ' any other reply merges it into the existing drawing.
                        If iRetVal = 2 Then
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.RedrawTool()
                            Select Case sExtension
                                Case ".bmp", ".jpg", ".jpeg", ".png"
                                    gActiveCAD.SetBitmapPixelsPerInch(10)
                                    bIsValid = gActiveCAD.AddBitmapEntity(sFileSelected)
                                Case ".las", ".sym", ".pat"
                                    bIsValid = gActiveCAD.LoadLAS(sFileSelected)
                                Case Else
                                    bIsValid = gActiveCAD.LoadDXF(sFileSelected)
                            End Select
                            gbDrawingHasChanged = False
                        Else    ' Merge the drawing files together.
                            bIsValid = gActiveCAD.SelectAll()
                            gActiveCAD.ZoomSelectedTool()
                            ' For example, if GetCurrentZoomBP leaves ptMaxBP.X at 30, the merged
                            ' file is placed at X 31, one unit right of the existing drawing.
                            GetCurrentZoomBP(ptCurrBP, ptMaxBP)
                            ' Compute new base point of file to be loaded.
                            ptMaxBP.X = ptMaxBP.X + 1
                            ptNewBP.X = ptMaxBP.X

                            Select Case sExtension
                                Case ".bmp", ".jpg", ".jpeg", ".png"
                                    gActiveCAD.SetBitmapPixelsPerInch(10)
                                    bIsValid = gActiveCAD.AddBitmapEntity(sFileSelected)
                                Case Else
                                    ' Merge the new file to be loaded with the existing drawing.
                                    gActiveCAD.MergeDXFWithPoint(sFileSelected, ptNewBP.X, ptNewBP.Y)
                            End Select
                            ' A merge counts as a change to the drawing, while a fresh load starts
                            ' out unchanged.
                            gbDrawingHasChanged = True
                        End If
                    Else
                        Select Case sExtension
                            Case ".bmp", ".jpg", ".png"
                                gActiveCAD.SetBitmapPixelsPerInch(10)
                                bIsValid = gActiveCAD.AddBitmapEntity(sFileSelected)
                            Case ".las", ".sym", ".pat"
                                bIsValid = gActiveCAD.LoadLAS(sFileSelected)
                            Case Else
                                bIsValid = gActiveCAD.LoadDXF(sFileSelected)
                        End Select

                        gbDrawingHasChanged = False
                    End If
                    ' CurrPath keeps a trailing backslash so the drawing name can be appended
                    ' directly in the status bar.
                    udtGlobal.CurrPath = sPathName & "\"
                    '-----------------------------------------------------------------------
                    ' Update 5.6.01
                    ' Allow a drawing name to be displayed in the status bar.
                    '-----------------------------------------------------------------------
                    frmMain.sbDrawingName.Caption = "Drawing Name: " & udtGlobal.CurrPath & gsDrawingName

                    gsBackUpName = sFileSelected

                    ' -----------------------------------------------------------------------
                    ' Write this file to the recent files list.
                    ' -----------------------------------------------------------------------
                    GetRecentFiles()
                    ' The recent list is read first so that WriteRecentFiles works on the current
                    ' list.
                    WriteRecentFiles(sFileSelected)

                ' In merge mode no question is asked; the file is always added to the current
                ' drawing.
                Case 2084
                    ' ----------------------------------------------------------------------------
                    ' User wants to merge a file with the current drawing.
                    ' ----------------------------------------------------------------------------
                    If gActiveCAD.IsDrawingEmpty() = False Then
                        bIsValid = gActiveCAD.SelectAll()
                        gActiveCAD.ZoomSelectedTool()
                        GetCurrentZoomBP(ptCurrBP, ptMaxBP)
                        ' compute new base point of file to be loaded
                        ptMaxBP.X = ptMaxBP.X + 1
                        ptNewBP.X = ptMaxBP.X
                        ptNewBP.Y = ptCurrBP.Y
                    End If

                    Select Case sExtension
                        Case ".bmp", ".jpg", ".jpeg", ".png"
                            gActiveCAD.SetBitmapPixelsPerInch(10)
                            bIsValid = gActiveCAD.AddBitmapEntity(sFileSelected)
                        Case Else
                            ' Merge the new file to be loaded with the existing drawing.
                            gActiveCAD.MergeDXFWithPoint(sFileSelected, ptNewBP.X, ptNewBP.Y)
                    End Select
                    gbDrawingHasChanged = True

            End Select
            '   --------------------------------------------------------------------------------------------------------------------------
            '   Initialize the Number of actions that can be undone.
            '   --------------------------------------------------------------------------------------------------------------------------
            giUndoLevel = 0
            KillTempFiles()
            sUndoFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
            bIsValid = gActiveCAD.SaveLAS(sUndoFileName)
            '------------------------------------------------------------------------------------
            ' Explode all polylines to their individual components/sides.
            ' Wall/Panel lines don't need to be ungrouped when loaded
            '------------------------------------------------------------------------------------
            If udtGlobal.UngroupOnOpenFlag = True Then
                If CheckBlocks() = True Then
                    bIsValid = gActiveCAD.SelectAll()
                    gActiveCAD.ExplodeTool()
                    bIsValid = gActiveCAD.DeSelectAll()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    ' When the grid layer holds data, it is locked and shown, and lySewLine
                    ' becomes the current layer.
                    If gActiveCAD.GetLayerHasData(lyGrid) = True Then
                        gActiveCAD.SetLayerLock(lyGrid, True)
                        gActiveCAD.SetLayerDisplay(lyGrid, True)
                        gActiveCAD.SetLayer(-1, lySewLine)
                    End If
                    ' Exploding counts as one undoable step; its tool code 2100 is recorded only
                    ' while the level stays below 25.
                    giUndoLevel = giUndoLevel + 1
                    If giUndoLevel < 25 Then
                        glPrevUndoTool(giUndoLevel) = 2100
                    End If
                End If
            End If

            ' bIsValid here holds the result of the last call that set it: the undo save, or the
            ' deselect after exploding.
            If gActiveCAD.IsDrawingEmpty() = False Then
                If bIsValid = True Then
                    ' Layers 43 to 47 are scanned; the first one with data enables the sloper
                    ' button and stops the loop, and if none has data the flags end up False.
                    For iIndex = 43 To 47
                        If gActiveCAD.GetLayerHasData(iIndex) = True Then
                            gbSloperExists = True
                            gbShowSloper = True
                            frmMain.btnShowSloper.Enabled = True
                            frmMain.btnShowSloper.Glyph = My.Resources.HideSloper
                            Exit For
                        Else
                            gbSloperExists = False
                            gbShowSloper = False
                            frmMain.btnShowSloper.Enabled = False
                            frmMain.btnShowSloper.Glyph = My.Resources.ShowSloper
                        End If
                    Next
                End If
            End If

            ' Resetting the tool code makes the next dialog default to a plain open.
            glCurrUserTool = 0
            bIsValid = gActiveCAD.DeSelectAll()
            gActiveCAD.ZoomAllTool()

            DeleteInvalidObjects()

            UpdateSettings()

            ' Disposing ends the dialog after the load; on an exception the form has already been
            ' hidden.
            Me.Dispose()

        Catch excError As Exception
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strRoutine, excError)
        End Try

    End Sub

End Class
