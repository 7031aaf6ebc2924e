' Runs an open dialog that lets the user browse folders in a tree, preview a file in an embedded
' CAD control, and then add the chosen file to the active drawing. Load builds the root nodes and
' drive nodes, then walks down to a saved location by selecting nodes one after another. Each
' selection raises AfterSelect, which rebuilds that node's child folders and fills the file list.
' Clicking a file previews it in CAD1. Open places the file beside the existing drawing and can
' explode its blocks if the ungroup flag is set.
Imports System.IO
Imports DevExpress.XtraEditors
Public Class frmOpen

#Region "Declarations"
    Private bRecentFile As Boolean = False
    Private sDXFName As String = ""
    Private sFileName As String = ""
    Private sPathName As String = ""
    Private SearchFlag As Integer = 0
    Private iFileListClickedFlag As Integer = 0
    ''' <summary>
    ''' Set by SearchForNode to the node it found, or Nothing, and read by Load right after a
    ''' successful search.
    ''' </summary>
    Private SearchNode As TreeNode = Nothing
    Private varDirectory As String = ""
    Private fileNodx As TreeNode = Nothing
    Private fileRootNode As TreeNode = Nothing
    Private sNodeText As String = ""
#End Region

    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim iNoNodes As Integer
        Dim nodeRoot, nodeSub As TreeNode
        Dim sDrives() As String
        Dim x As Integer

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name

        ' An empty saved path is replaced by "c:" so later code always has a value to start from.
        If udtGlobal.LastOpenPath = "" Then
            udtGlobal.LastOpenPath = "c:"
        End If

        ' The ungroup checkbox is shown only in full-screen mode.
        If gbFullScreenFlag Then
            chkUngroup.Visible = True
        End If

        Try
            CAD1.SetConstructionPoint(False)
            CAD1.RedrawTool()
            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)

            ' The tree gets three roots, Desktop, Documents and Computer, and each logical drive
            ' becomes a child of Computer, with the drive string as its Tag.
            sDrives = IO.Directory.GetLogicalDrives
            nodeRoot = TreeView.Nodes.Add("Desktop")

            nodeRoot.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            nodeRoot.ImageIndex = 0
            nodeRoot.SelectedImageIndex = 0

            nodeRoot = TreeView.Nodes.Add("Documents")
            nodeRoot.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            nodeRoot.ImageIndex = 2
            nodeRoot.SelectedImageIndex = 2

            nodeRoot = TreeView.Nodes.Add("Computer")
            nodeRoot.Tag = "Computer"
            nodeRoot.ImageIndex = 1
            nodeRoot.SelectedImageIndex = 1

            For i = sDrives.GetLowerBound(0) To sDrives.GetUpperBound(0)

                nodeSub = nodeRoot.Nodes.Add(sDrives(i))
                nodeSub.Tag = sDrives(i)
                SetTVIcon(nodeSub)

                'Check if this drive is C:
                If LCase(nodeSub.Tag) = "c:\" Or nodeSub.Tag = "/" Then
                    ' Assigning SelectedNode raises AfterSelect, which fills this drive's
                    ' subfolders and the file list, so Expand then shows real children.
                    TreeView.SelectedNode = nodeSub
                    TreeView.SelectedNode.EnsureVisible()
                    TreeView.SelectedNode.Expand()
                End If

            Next i

            ' Walks down the tree one path segment at a time. Each matched node is selected, which
            ' loads its children so the next, longer path can be found. For example, if FileNodes
            ' starts with "C:" and "Data", the first lookup is "C:\Data". A failed lookup does not
            ' extend the path, so later passes retry the same string.
            iNoNodes = modUtilties.GetSubNodes

            Static strNodePath As String = ""
            strNodePath = FileNodes(0) & "\" & FileNodes(1)
            For x = 0 To iNoNodes - 1
                If SearchForNode(strNodePath) Then
                    TreeView.SelectedNode = SearchNode
                    TreeView.SelectedNode.Expand()
                    TreeView.SelectedNode.EnsureVisible()

                    If TreeView.SelectedNode Is Nothing Then
                        Exit Sub
                    End If

                    varDirectory = TreeView.SelectedNode.Tag

                    ' The root "C:\" is never extended, so a walk that starts at the drive itself
                    ' goes no deeper.
                    If strNodePath.ToUpper <> "C:\" Then
                        strNodePath = strNodePath & "\" & FileNodes(x + 2)
                    End If

                End If
            Next

        Catch ex As Exception
            ' Errors are logged without a dialog, and the Finally block resets both cursors
            ' whether or not the walk succeeded.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Adds one child node per subdirectory of Path. The nodes go under the currently selected
    ''' node, so Path must be that node's Tag, as it is when called from AfterSelect.
    ''' </summary>
    Private Sub subDirs(ByVal Path As String)
        Dim sfolder As String
        Dim dirName As String
        Dim myDirInfo As DirectoryInfo
        Dim iIndex As Integer
        Dim XNodx As TreeNode

        Try
            Dim folder() As String = Directory.GetDirectories(Path)
            iIndex = TreeView.SelectedNode.Index
            For Each sfolder In folder

                myDirInfo = New DirectoryInfo(sfolder)
                dirName = myDirInfo.Name

                XNodx = TreeView.SelectedNode.Nodes.Add(dirName)
                XNodx.ImageIndex = 5
                XNodx.Tag = sfolder
            Next
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the list view's contents with the files in Path whose extension passes
    ''' IsFileExtensionValid, each showing its name and last write date.
    ''' </summary>
    Private Sub getFiles(ByVal Path As String)
        Dim li As ListViewItem
        Dim DirInfo As FileInfo
        Dim NameName As String
        Dim sfile As String

        Try
            ' GetFiles runs before Clear, so if the folder cannot be read, the previous folder's
            ' files stay listed.
            Dim names() As String = Directory.GetFiles(Path)
            lvwFiles.Items.Clear()

            For Each sfile In names
                li = New ListViewItem
                DirInfo = New FileInfo(sfile)
                NameName = DirInfo.Name
                Dim dateModified As String
                If IsFileExtensionValid(DirInfo.Name) Then
                    dateModified = DirInfo.LastWriteTime.Date.ToShortDateString
                    'Items(0) is the filename
                    li.Text = NameName
                    'Items(1) is the date of last write to the file
                    li.SubItems.Add(dateModified)

                    ' The item's Tag keeps the full file path, while its text holds only the file
                    ' name.
                    lvwFiles.Items.Add(li).Tag = sfile

                    li = Nothing
                End If
            Next

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' The "Computer" node has no real path, so selecting it leaves its drive children and the
    ''' current file list untouched.
    ''' </summary>
    Private Sub folderTree_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect
        Dim path As String

        Try
            path = TreeView.SelectedNode.Tag

            Select Case path
                Case "Computer"

                Case Else
                    ' Clearing first stops repeated selections of the same node from adding
                    ' duplicate folder nodes.
                    TreeView.SelectedNode.Nodes.Clear()
                    subDirs(path)
                    getFiles(path)

            End Select

            ' Sets the tree-wide default selected image, used by nodes that have no
            ' SelectedImageIndex of their own.
            TreeView.SelectedImageIndex = 6

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' A Tag of four characters or fewer, such as "C:\" with three, is treated as a drive root.
    ''' Longer tags get the closed and open folder images 5 and 6.
    ''' </summary>
    Private Sub SetTVIcon(ByVal Nodx As TreeNode)

        If Len(Nodx.Tag) <= 4 Then
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        Else
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        End If

    End Sub
    ''' <summary>
    ''' Previews the clicked file in CAD1, which is cleared first and stays empty unless exactly one
    ''' item is selected. Images are added as a bitmap entity, ".las" files use LoadLAS, and any
    ''' other extension is loaded as DXF. The view is then zoomed to fit.
    ''' </summary>
    Private Sub lvwFiles_Click(sender As Object, e As EventArgs) Handles lvwFiles.Click
        Dim filename As String = ""
        Dim fileExtension As String = ""
        Dim bOK As Boolean = False

        Dim strPathName As String = TreeView.SelectedNode.Tag

        CAD1.ClearDrawing()

        If lvwFiles.SelectedItems.Count = 1 Then
            ' The path is rebuilt from the selected node's Tag plus the item text, not taken from
            ' the item's Tag.
            filename = strPathName & "\" & lvwFiles.SelectedItems(0).Text
            fileExtension = GetFileExtension(filename).ToLower

            Select Case fileExtension
                Case ".bmp", ".jpg", ".jpeg", ".png"
                    bOK = CAD1.AddBitmapEntity(filename)

                Case ".las"
                    bOK = CAD1.LoadLAS(filename)

                Case Else
                    bOK = CAD1.LoadDXF(filename)

            End Select

            CAD1.ZoomAllTool()
        End If

    End Sub
    ''' <summary>
    ''' Returns 3 for every drive name.
    ''' </summary>
    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        Dim iOK As Integer = 0

        iOK = 3
        Return iOK

    End Function
    ''' <summary>
    ''' Stores the match in SearchNode so the caller can select it, and reports whether one was
    ''' found.
    ''' </summary>
    Public Function SearchForNode(ByVal strNodeTag As String) As Boolean

        Dim bOK As Boolean = False
        SearchNode = FindNode(strNodeTag)

        If SearchNode IsNot Nothing Then
            bOK = True
        End If

        Return bOK

    End Function
    ''' <summary>
    ''' Searches depth-first through each root and its descendants, and returns the first node whose
    ''' Tag string matches exactly, so case matters.
    ''' </summary>
    Private Function FindNode(ByVal strNodeTag As String) As TreeNode

        Dim n As TreeNode = Nothing

        For Each n In TreeView.Nodes
            If n.Tag.ToString = strNodeTag Then
                Return n
            Else
                FindNode = FindNodeRecursive(n, strNodeTag)
                If FindNode IsNot Nothing Then Exit Function
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Assigning to the function name sets the return value, and Exit Function passes a match found
    ''' deeper up the call chain.
    ''' </summary>
    Private Function FindNodeRecursive(ByVal n As TreeNode, ByVal strNodeTag As String) As TreeNode
        Dim i As TreeNode = Nothing

        For Each i In n.Nodes
            If i.Tag.ToString = strNodeTag Then

                Return i
            Else

                FindNodeRecursive = FindNodeRecursive(i, strNodeTag)
                If FindNodeRecursive IsNot Nothing Then
                    Exit Function
                End If
            End If
        Next

        Return Nothing
    End Function
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Disposing the form closes it without changing the drawing.
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Adds the selected file to the active drawing and saves the folder as the next start
    ''' location.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Dim i As Integer = 0
        Dim ptLLextents, ptURextents As New Point2d
        Dim insertionPt As New Point2d

        Dim filename As String = ""
        Dim fileExtension As String = ""
        Dim bOK As Boolean = False

        Dim strPathName As String = TreeView.SelectedNode.Tag

        Try
            If lvwFiles.SelectedItems.Count = 0 Then
                i = CustomBox("Please select a PatternMaster .las file to open.", 1)
                Exit Sub
            Else
                ' The dialog is hidden before loading so it does not cover the drawing while the
                ' merge runs.
                Me.Hide()
                filename = strPathName & "\" & lvwFiles.SelectedItems(0).Text
            End If

            ' Selecting everything and zooming to it makes GetCurrentZoomBP return the extents of
            ' the current content.
            bOK = gActiveCAD.SelectAll()
            gActiveCAD.ZoomSelectedTool()

            GetCurrentZoomBP(ptLLextents, ptURextents)

            ' A merged drawing goes one unit to the right of the current extents. For example, an
            ' upper-right X of 40 gives an insertion X of 41. Y keeps the Point2d default. An
            ' image is added as a bitmap entity instead.
            ptURextents.X = ptURextents.X + 1
            insertionPt.X = ptURextents.X
            fileExtension = GetFileExtension(filename).ToLower
            ' Images are added as bitmap entities. Every other extension is merged as DXF at the
            ' computed insertion point.
            Select Case fileExtension
                Case ".bmp", ".jpg", ".jpeg", ".png"
                    bOK = gActiveCAD.AddBitmapEntity(filename)
                Case Else
                    gActiveCAD.MergeDXFWithPoint(filename, insertionPt.X, insertionPt.Y)
            End Select

            ' When ungrouping is on and any block is found, everything in the full-screen control
            ' is exploded. Unused symbol definitions are then unloaded.
            If udtGlobal.UngroupOnOpenFlag = True Then
                If CheckBlocks() Then
                    With frmFullScreen.CADAll
                        bOK = .SelectAll()
                        .ExplodeTool()
                        bOK = .DeSelectAll
                        .UnloadUnusedSymbolDefinitions()
                    End With
                End If
            End If

            bOK = gActiveCAD.DeSelectAll
            gActiveCAD.RedrawTool()
            ' Only the folder is saved, not the file name.
            udtGlobal.LastOpenPath = strPathName

            UpdateSettings()

            If gbFullScreenFlag Then
                frmFullScreen.CADAll.ZoomAllTool()
            End If

            Me.Dispose()

        Catch ex As Exception
            ' Any error is reported in a box with the method name and message.
            i = CustomBox(System.Reflection.MethodBase.GetCurrentMethod.Name & " " & ex.Message, 1)
        End Try

    End Sub
    ''' <summary>
    ''' Reports whether the active drawing has any valid entity of kind 14. It returns False if none
    ''' is found or an error occurs.
    ''' </summary>
    Friend Function CheckBlocks() As Boolean
        Dim bOK As Boolean = False
        Dim bGood As Boolean = False
        Dim lngEntityHandle As Long = -1
        Dim lngEntityKind As Long = -1

        Try
            bGood = gActiveCAD.DeSelectAll
            ' First and Next step through entity handles by reference, and return False when there
            ' are no more.
            bGood = gActiveCAD.First(lngEntityHandle)   'Get all Entities.

            While (bGood)

                lngEntityKind = gActiveCAD.GetKind(lngEntityHandle)

                ' A handle is checked with IsValid before its kind is trusted.
                If gActiveCAD.IsValid(lngEntityHandle) Then
                    If lngEntityKind = 14 Then
                        bOK = True 'Blocks or Symbols exist in this image.
                        Exit While
                    End If
                End If

                bGood = gActiveCAD.Next(lngEntityHandle)
            End While

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

        Return bOK

    End Function

    ''' <summary>
    ''' The choice is written straight to the global flag that btnOpen reads when merging.
    ''' </summary>
    Private Sub chkUngroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkUngroup.CheckedChanged
        udtGlobal.UngroupOnOpenFlag = chkUngroup.Checked
    End Sub
End Class
