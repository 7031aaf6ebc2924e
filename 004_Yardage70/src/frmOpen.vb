' Runs a file-open dialog where the user browses folders or picks a recent file, previews it in
' the embedded CAD1 control, then loads it into gActiveCAD or merges it there. Load builds a tree
' of shortcut folders and drives, then walks it toward a stored folder path by selecting nodes one
' after another. Each selection fires folderTree_AfterSelect, which rebuilds that node's
' subfolders and lists its files. A click on a listed file or a recent entry previews it.
' btnOpen_Click then opens or merges the file according to glCurrUserTool, saves an undo snapshot
' and disposes the form.
Imports System.IO
Public Class frmOpen
    ''' <summary>
    ''' Set once a recent file is picked. btnOpen_Click then takes the path from the recent list
    ''' instead of the folder view. A click on a file in the folder view clears it again.
    ''' </summary>
    Dim bRecentFile As Boolean = Nothing
    Dim bFindFile As Boolean = Nothing
    Dim sFileName As String = ""
    Dim sPathName As String = ""
    Dim SearchFlag As Integer = 0
    Dim iFileListClickedFlag As Integer = 0
    ''' <summary>
    ''' True while frmOpen_Load runs, so lstRecentFiles_SelectedIndexChanged previews nothing during
    ''' setup; Finally resets it even when Load fails.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Dim sUndoFileName As String = ""
    ''' <summary>
    ''' Holds the result of the last SearchForNode call, which frmOpen_Load reads after a True
    ''' result.
    ''' </summary>
    Dim SearchNode As TreeNode = Nothing
    ''' <summary>
    ''' Set to the Tag of each node frmOpen_Load reaches while walking the stored path.
    ''' </summary>
    Dim varDirectory As String = ""

    Private Sub frmOpen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Drives() As String
        Dim iDriveCount As Integer = 0
        Dim iFileNodeCount As Integer = 0
        Dim nNode As TreeNode = Nothing
        Dim DriveNode As TreeNode = Nothing

        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' The title follows glCurrUserTool: 2086 gives the Open File caption, 2084 the Merge
            ' File caption, and any other value leaves the designer title.
            Select Case glCurrUserTool
                Case 2086
                    Me.Text = udtGlobal.ProgramTitle & ": Open File"
                Case 2084
                    Me.Text = udtGlobal.ProgramTitle & ": Merge File"
            End Select

            chkRotate.Checked = udtGlobal.RotateOnOpenFlag
            ' CAD1 serves only as a preview here, so its construction point, scroll bars and auto
            ' focus are switched off.
            CAD1.SetConstructionPoint(False)
            CAD1.RedrawTool()
            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)

            'tree control
            Drives = Directory.GetLogicalDrives
            ' desktop 
            nNode = TreeView.Nodes.Add("Desktop")
            nNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            nNode.ImageIndex = 0
            nNode.SelectedImageIndex = 0
            'documents
            nNode = TreeView.Nodes.Add("Documents")
            nNode.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            nNode.ImageIndex = 2
            nNode.SelectedImageIndex = 2
            'downloads
            nNode = TreeView.Nodes.Add("Downloads")
            ' No special folder value is used for Downloads, so the path is formed as the user
            ' profile folder plus Downloads.
            nNode.Tag = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
            nNode.ImageIndex = 2
            nNode.SelectedImageIndex = 2
            'computer
            DriveNode = TreeView.Nodes.Add("Computer")
            ' This Tag holds the text Computer rather than a folder path.
            DriveNode.Tag = "Computer"
            DriveNode.ImageIndex = 1
            DriveNode.SelectedImageIndex = 1

            For iDriveCount = Drives.GetLowerBound(0) To Drives.GetUpperBound(0)
                nNode = DriveNode.Nodes.Add(Drives(iDriveCount))
                nNode.Tag = Drives(iDriveCount)
                SetTVIcon(nNode)

                ' Selecting the C: drive (or /) fires folderTree_AfterSelect, which fills its
                ' subfolders and file list before the stored path is searched.
                If LCase(nNode.Tag) = "c:\" Or nNode.Tag = "/" Then
                    TreeView.SelectedNode = nNode
                    TreeView.SelectedNode.EnsureVisible()
                    TreeView.SelectedNode.Expand()
                End If
            Next

            Dim iSubNodesNotZero As Integer = GetSubNodes()
            Static sFileNode As String = ""
            ' FileNodes holds path segments. The first search key joins the first two with a
            ' backslash, e.g. C: and Users give C:\Users.
            sFileNode = FileNodes(iFileNodeCount) & "\" & FileNodes(iFileNodeCount + 1)
            For iFileNodeCount = 0 To iSubNodesNotZero - 1
                ' A successful search selects the node, which runs folderTree_AfterSelect and adds
                ' subfolders with full-path Tags, so the next, longer key can be found on the
                ' following pass. The key grows by one segment only on a hit; after a miss the
                ' same key is tried again.
                If SearchForNode(sFileNode) Then
                    TreeView.SelectedNode = SearchNode
                    TreeView.SelectedNode.Expand()
                    TreeView.SelectedNode.EnsureVisible()
                    If TreeView.SelectedNode Is Nothing Then
                        Exit Sub
                    End If

                    varDirectory = CType(TreeView.SelectedNode.Tag, String)

                    ' A key of C:\ is not extended.
                    If sFileNode.ToUpper <> "C:\" Then
                        sFileNode = sFileNode & "\" & FileNodes(iFileNodeCount + 2)
                    End If
                End If

            Next

            'fill recent files list
            lstRecentFiles.Items.Clear()
            GetRecentFiles()
            ' gsRecentFiles is read as 20 slots, indices 0 to 19, and empty slots are skipped.
            For iDriveCount = 0 To 19
                If gsRecentFiles(iDriveCount) <> "" Then
                    lstRecentFiles.Items.Add(gsRecentFiles(iDriveCount))
                End If
            Next
        Catch ex As Exception
            ' The error is logged by procedure name without a dialog, and Finally still clears
            ' bIsLoading.
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub folderTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim sPath As String

        Try
            ' Children are cleared and re-read from disk on each selection, so the tree and file
            ' list show the folder's current contents.
            sPath = TreeView.SelectedNode.Tag.ToString
            If Not sPath Is Nothing Then
                If Not CheckIllegalChars(sPath) Then
                    If Not sPath Is "Computer" Then
                        TreeView.SelectedNode.Nodes.Clear()
                        subDirs(sPath)
                        getFiles(sPath)
                    End If

                    TreeView.SelectedImageIndex = 6
                End If

            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Private Sub SetTVIcon(Nodx As TreeNode)
        ' Tags of four characters or fewer, such as C:\ (3), count as drive roots and get
        ' DriveImageIndex. Longer paths get closed folder icon 5 and open icon 6.
        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        End If
    End Sub

    Private Sub lvwFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwFiles.Click
        Dim sFullName As String = ""
        Dim sFileExt As String = ""
        Dim bLoadFile As Boolean = False
        ' The full path is the selected tree folder plus the item text.
        Dim sDirectory As String = CType(TreeView.SelectedNode.Tag, String)

        ' The preview is cleared on any click, even one that leaves no single item selected.
        CAD1.ClearDrawing()
        If lvwFiles.SelectedItems.Count = 1 Then
            bRecentFile = False
            sFullName = sDirectory & "\" & lvwFiles.SelectedItems(0).Text
            sFileExt = GetFileExtension(sFullName).ToLower
            ' The extension picks the loader: .las, .sym, .pat, .lyt and .grd go to LoadLAS,
            ' images become a bitmap entity, and everything else is tried as DXF.
            Select Case sFileExt
                Case ".las", ".sym", ".pat", ".lyt", ".grd"
                    bLoadFile = CAD1.LoadLAS(sFullName)
                Case ".jpg", ".jpeg", ".bmp"
                    bLoadFile = CAD1.AddBitmapEntity(sFullName)
                Case Else
                    bLoadFile = CAD1.LoadDXF(sFullName)
            End Select

            CAD1.ZoomAllTool()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub chkRotate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRotate.CheckedChanged
        ' The flag is stored globally as soon as the box changes, and btnOpen_Click stores it
        ' again before use.
        udtGlobal.RotateOnOpenFlag = chkRotate.Checked
    End Sub
    Private Sub lstRecentFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRecentFiles.SelectedIndexChanged
        If Not bIsLoading Then
            Dim sFullName As String = ""
            Dim sFileExt As String = ""
            Dim bLoadFile As Boolean = False
            Dim sDirectory As String = CType(TreeView.SelectedNode.Tag, String)

            CAD1.ClearDrawing()
            If lstRecentFiles.SelectedItems.Count = 1 Then
                sFullName = lstRecentFiles.SelectedItem.ToString
                sFileExt = GetFileExtension(sFullName).ToLower
                Select Case sFileExt
                    ' .grd is not in this list, so a recent .grd file reaches LoadDXF.
                    Case ".las", ".sym", ".pat", ".lyt"
                        bLoadFile = CAD1.LoadLAS(sFullName)
                    Case ".jpg", ".jpeg", ".bmp"
                        bLoadFile = CAD1.AddBitmapEntity(sFullName)
                    Case Else
                        bLoadFile = CAD1.LoadDXF(sFullName)
                End Select

                CAD1.ZoomAllTool()
            End If
            ' Set after any selection change, so btnOpen_Click then reads the path from
            ' lstRecentFiles.Text.
            bRecentFile = True
            bFindFile = False
        End If
    End Sub
    ''' <summary>
    ''' Returns 3 for every drive, whatever driveName holds.
    ''' </summary>
    Private Function DriveImageIndex(driveName As String) As Integer
        Dim Indx As Integer = 0
        Indx = 3

        DriveImageIndex = Indx
    End Function

    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean
        ' The match is kept in the SearchNode field for the caller to use.
        SearchNode = FindNode(strNodeTag)
        If Not SearchNode Is Nothing Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Depth-first, root by root, returning the first node whose Tag text equals strNodeTag
    ''' exactly, with case counting.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode
        Dim n As TreeNode = Nothing

        For Each n In TreeView.Nodes
            If n.Tag.ToString = strNodeTag Then
                Return n
            End If
            Dim Nd As TreeNode
            Nd = FindNodeRecursive(n, strNodeTag)
            If Nd IsNot Nothing Then
                Return Nd
            End If
        Next
        Return Nothing
    End Function
    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode
        Dim x As TreeNode = Nothing

        For Each x In n.Nodes
            If x.Tag.ToString = strNodeTag Then
                Return x
            End If

            Dim y As TreeNode
            y = FindNodeRecursive(x, strNodeTag)
            If y IsNot Nothing Then
                Return y
            End If
        Next
        Return Nothing
    End Function


    Private Sub subDirs(ByVal Path As String)
        Try
            ' Adds one child per subfolder of Path under the selected node, with the folder name
            ' as text and the full path as Tag for FindNode. If Path cannot be read, the error is
            ' logged and the node, already cleared, keeps no children.
            Dim subs As String() = Directory.GetDirectories(Path)
            Dim iCurrIndex As Integer = TreeView.SelectedNode.Index
            Dim childNode As TreeNode
            For Each subdir As String In subs
                Dim dirInfo As New DirectoryInfo(subdir)
                Dim path2 As String = dirInfo.Name

                childNode = TreeView.SelectedNode.Nodes.Add(path2)
                childNode.ImageIndex = 5
                childNode.Tag = subdir
            Next
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub getFiles(ByVal Path As String)
        Try
            ' Directory.GetFiles runs before the list is cleared, so when it throws the previous
            ' folder's files stay listed.
            Dim files As String() = Directory.GetFiles(Path)
            lvwFiles.Items.Clear()
            ' Records the listed folder in the sPathName field, which btnOpen_Click stores as the
            ' last open path.
            sPathName = Path
            For Each file2 As String In files
                Dim lvi As New ListViewItem
                Dim fi As New FileInfo(file2)
                Dim p As String = fi.Name
                ' Only names accepted by IsFileExtensionValid are listed, each with its last-write
                ' date and with the full path as Tag.
                If IsFileExtensionValid(fi.Name) Then
                    Dim d As String = fi.LastWriteTime.Date.ToShortDateString
                    lvi.Text = p
                    lvi.SubItems.Add(d)
                    lvwFiles.Items.Add(lvi).Tag = file2
                    lvi = Nothing
                End If
            Next
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Only sets the global flag; nothing in this form reads it.
        gbShowAllFiles = True
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim sMessage As String = ""
        Dim iResponse As Integer = 0
        ' These locals shadow the sFileName and sPathName fields. Me.sPathName below is the folder
        ' getFiles last listed.
        Dim sFileName As String = ""
        Dim sPathName As String = ""
        Dim sFileExt As String = ""
        Dim bReply As Boolean = False
        Dim sDirectory As String = CType(TreeView.SelectedNode.Tag, String)

        Dim ptWorkLowerLeft As Point2d
        Dim ptCurrentUpperRight As Point2d
        Dim ptMergeBasePoint As Point2d
        Try

            If bRecentFile Then
                ' Recent entries already hold a full path.
                sPathName = Trim(lstRecentFiles.Text)
                Me.Hide()
                sFileName = GetFileNameWithoutExtension(sPathName)
                sFileExt = GetFileExtension(sPathName).ToLower()
                udtGlobal.LastOpenPath = Me.sPathName
                UpdateSettings()
            Else
                ' With nothing selected, the user is prompted and the sub leaves while the form is
                ' still shown.
                If lvwFiles.SelectedItems.Count = 0 Then
                    sMessage = "Please select a PatternMaster .las file to open."
                    iResponse = CustomBox(sMessage, 1)
                    Exit Sub
                End If
                Me.Hide()
                sFileName = lvwFiles.SelectedItems(0).Text
                sPathName = sDirectory & "\" & lvwFiles.SelectedItems(0).Text
                sFileExt = GetFileExtension(sPathName).ToLower()
                udtGlobal.LastOpenPath = Me.sPathName
                UpdateSettings()
            End If

            udtGlobal.RotateOnOpenFlag = chkRotate.Checked

            ' With no tool set, the action defaults to opening (2086).
            If glCurrUserTool = 0 Then
                glCurrUserTool = 2086
            End If

            Select Case glCurrUserTool
                Case 2086
                    ' When the drawing has content the user is asked. Response 2 clears it and
                    ' loads the file fresh; any other response merges beside what is already
                    ' there.
                    If Not gActiveCAD.IsDrawingEmpty Then
                        sMessage = "Clear the drawing screen before opening file?"
                        iResponse = CustomBox(sMessage, 2)
                        If iResponse = 2 Then
                            gActiveCAD.ClearDrawing()

                            gActiveCAD.RedrawTool()
                            Select Case sFileExt
                                Case ".bmp", ".jpg", ".jpeg"
                                    bReply = gActiveCAD.AddBitmapEntity(sPathName)
                                Case ".las", ".sym", ".pat", ".lyt", ".grd"
                                    bReply = gActiveCAD.LoadLAS(sPathName)
                                Case Else
                                    bReply = gActiveCAD.LoadDXF(sPathName)
                            End Select


                            frmYardageMain.lblCurrLengthIns.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                            frmYardageMain.lblCurrWidth.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                            frmYardageMain.lblSpreadType.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                            ' A fresh load resets the fabric sizes and selvages to 0 and
                            ' SpreadType to -1, and marks no layout as set.
                            udtLayout.FWidth = 0
                            udtLayout.FLength = 0
                            udtLayout.TopSelvage = 0
                            udtLayout.BottomSelvage = 0
                            udtLayout.SpreadType = -1
                            gbStyleSaved = True
                            gbLayoutSet = False
                        Else
                            ' Merge placement zooms to all existing entities and puts the new file
                            ' 1 unit right of their upper right corner, e.g. an upper right X of
                            ' 40 gives a base X of 41. Only X is set on the base point.
                            bReply = gActiveCAD.SelectAll
                            gActiveCAD.ZoomSelectedTool()
                            GetCurrentZoomBP(ptWorkLowerLeft, ptCurrentUpperRight)
                            ptCurrentUpperRight.X = ptCurrentUpperRight.X + 1.0#
                            ptMergeBasePoint.X = ptCurrentUpperRight.X
                            If sFileExt <> ".bmp" AndAlso sFileExt <> ".jpg" AndAlso sFileExt <> ".jpeg" Then
                                gActiveCAD.MergeDXFWithPoint(sPathName, ptMergeBasePoint.X, ptMergeBasePoint.Y)
                            Else
                                bReply = gActiveCAD.AddBitmapEntity(sPathName)
                            End If
                        End If
                    Else
                        Select Case sFileExt
                            Case ".bmp", ".jpg", ".jpeg"
                                bReply = gActiveCAD.AddBitmapEntity(sPathName)
                            Case ".las", ".sym", ".pat", ".lyt", ".grd"
                                bReply = gActiveCAD.LoadLAS(sPathName)
                            Case Else
                                bReply = gActiveCAD.LoadDXF(sPathName)
                        End Select

                    End If
                    ' After either branch the drawing counts as unchanged, the status bar shows
                    ' the file name, and the path is written to the recent list.
                    gbDrawingHasChanged = False
                    ' CurrPath is the folder last listed by getFiles plus a backslash, also after
                    ' a recent-file pick.
                    udtGlobal.CurrPath = Me.sPathName & "\"
                    gsDrawingName = sFileName
                    frmYardageMain.sbDrawingName.Caption = "Drawing Name: " & gsDrawingName
                    gsBackUpName = sPathName
                    GetRecentFiles()
                    WriteRecentFiles(sPathName)

                Case 2084
                    ' The merge base point is moved past existing content only when the drawing
                    ' has content.
                    If Not gActiveCAD.IsDrawingEmpty Then
                        bReply = gActiveCAD.SelectAll
                        gActiveCAD.ZoomSelectedTool()
                        GetCurrentZoomBP(ptWorkLowerLeft, ptCurrentUpperRight)
                        ptCurrentUpperRight.X = ptCurrentUpperRight.X + 1.0#
                        ptMergeBasePoint.X = ptCurrentUpperRight.X
                    End If

                    ' Images are added as a bitmap entity and Exit Select skips the merge. Every
                    ' other extension, .las included, goes through MergeDXFWithPoint.
                    If sFileExt <> ".bmp" AndAlso sFileExt <> ".jpg" AndAlso sFileExt <> ".jpeg" Then
                    Else
                        bReply = gActiveCAD.AddBitmapEntity(sPathName)
                        Exit Select
                    End If

                    gActiveCAD.MergeDXFWithPoint(sPathName, ptMergeBasePoint.X, ptMergeBasePoint.Y)
            End Select

            'use for undo
            giUndoLevel = 0
            ' Undo restarts at level 0: temp files are removed and the loaded drawing is saved as
            ' the first snapshot, e.g. ...\Contents\Undo\TempUndo0.las.
            KillTempFiles()

            sUndoFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
            bReply = gActiveCAD.SaveLAS(sUndoFileName)
            ' A drawing with data on lyLayout counts as a saved layout. Response 2 erases the
            ' walls, stripe/plaid and text and renames the drawing to Drawing 1.
            If frmYardageMain.CAD1.GetLayerHasData(lyLayout) Then
                gbLayoutSet = True
                sMessage = "You have a selected a saved layout. To edit a saved layout, the fabric rectangle and layout text will be deleted.  Do you wish to edit the saved layout?"
                iResponse = CustomBox(sMessage, 2)
                If iResponse = 2 Then
                    EraseWalls()
                    EraseStripePlaid()
                    EraseText()
                    gsDrawingName = "Drawing 1"
                    frmYardageMain.sbDrawingName.Caption = "Drawing Name: Drawing 1"
                    gsBackUpName = "Drawing 1"
                    gbLayoutSet = False
                End If
            Else
                ' The 90 degree rotation about the origin applies only when there is no layout
                ' data. It runs after the undo snapshot, so that snapshot holds the unrotated
                ' drawing.
                If udtGlobal.RotateOnOpenFlag Then
                    bReply = gActiveCAD.SelectAll
                    ptMergeBasePoint.X = 0 : ptMergeBasePoint.Y = 0
                    RotateSelectedBP(ptMergeBasePoint, DEG2RAD(90.0))
                    bReply = gActiveCAD.DeSelectAll
                End If
            End If
            gActiveCAD.SetConstructionPoint(True)

            ' Erased entities and unused symbols are dropped, the selection is cleared and the
            ' view is zoomed to fit before the form is disposed.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            ' glCurrUserTool is reset to 0, so the next open defaults to 2086.
            glCurrUserTool = 0
            bReply = gActiveCAD.DeSelectAll
            DeleteInvalidObjects()
            gActiveCAD.ZoomAllTool()
            Me.Dispose()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
End Class
