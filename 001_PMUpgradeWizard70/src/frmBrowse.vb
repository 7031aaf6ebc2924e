' Lets the user browse to the folder of an earlier install and checks that it holds the one charts
' .sdf file expected for the current product (udtGlobal.ProgramFlag) and version (5 or 6). On
' load, FillTree builds the Desktop, Documents and Computer roots with the drives under Computer.
' It then walks the path pieces in FileNodes, selecting each matching node so that AfterSelect
' loads its subfolders before the next piece is searched. A mouse click on a node stores its Tag
' in gsPMPath. The OK button works out the version from that path, finds the charts file, sets
' gsChartsFrom and hands the folder to frmUpgrade.
Imports System.IO
Imports Microsoft.VisualBasic.ApplicationServices

Public Class frmBrowse
    ''' <summary>
    ''' True while Load builds the tree, so the lstFiles and NodeMouseClick handlers ignore events
    ''' raised during setup. AfterSelect is not guarded, and FillTree relies on it running during
    ''' load.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Set by SearchForNode as a side effect. FillTree reads it only after a True return.
    ''' </summary>
    Private SearchNode As TreeNode
    Private varDirectory As String = ""
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sPath As String = ""
    ''' <summary>
    ''' Folder that holds the chosen charts file. getFiles stores it without a trailing backslash,
    ''' so lstFiles_Click adds one. btnOk_Click stores it with the backslash already on the end.
    ''' </summary>
    Private sPathName As String = ""

    Private Sub frmBrowse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bIsLoading = True
        ' The skin is applied before the tree is filled, so the nodes are drawn with it from the
        ' start.
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        FillTree() ' Adds Drivers to the TreeView
        bIsLoading = False
    End Sub
    ''' <summary>
    ''' Adds one level of child nodes under the currently selected node, not under a node looked up
    ''' from Path. Callers therefore pass the selected node's own Tag. Each child shows the folder
    ''' name, keeps the full path in Tag for later searches and clicks, and uses icon 5.
    ''' </summary>
    Private Sub subDirs(ByVal Path As String)
        Try
            Dim s As String
            Dim di As System.IO.DirectoryInfo
            Dim dirName As String
            Dim tnode As System.Windows.Forms.TreeNode

            ' If listing fails, for example when access is denied, this throws before any child is
            ' added. The Catch then shows the full exception text.
            Dim Dirs() As String = Directory.GetDirectories(Path)
            Dim index As Integer = TreeView.SelectedNode.Index

            For Each s In Dirs
                di = New System.IO.DirectoryInfo(s)
                dirName = di.Name
                tnode = TreeView.SelectedNode.Nodes.Add(dirName)
                tnode.ImageIndex = 5
                tnode.Tag = s
            Next
        Catch exc As Exception

            MsgBox(exc.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Builds the root nodes, then expands the tree down to the folder described by the module's
    ''' FileNodes. It depends on AfterSelect filling each selected node's children.
    ''' </summary>
    Private Sub FillTree()
        Dim sDrives() As String
        Dim Node As TreeNode
        Dim Drive As Integer = 0
        Dim Files As Integer = 0

        Try
            sDrives = System.IO.Directory.GetLogicalDrives()

            'create Desktop folder
            Node = TreeView.Nodes.Add("Desktop")
            Node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Node.ImageIndex = 8
            Node.SelectedImageIndex = 8

            Node = TreeView.Nodes.Add("Documents")
            Node.Tag = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Node.ImageIndex = 5
            Node.SelectedImageIndex = 6

            'create Computer folder
            Dim ndComputer As TreeNode = TreeView.Nodes.Add("Computer")
            ' "Computer" is not a path. AfterSelect checks for this sentinel so that it never
            ' clears the drive nodes added here.
            ndComputer.Tag = "Computer"
            ndComputer.ImageIndex = 9
            ndComputer.SelectedImageIndex = 9

            Dim x As Integer
            For Drive = sDrives.GetLowerBound(0) To sDrives.GetUpperBound(0)
                Node = ndComputer.Nodes.Add(sDrives(Drive))
                Node.Tag = sDrives(Drive)
                ' Drive roots such as "C:\" have Tags of four characters or fewer, so SetTVIcon
                ' gives them the drive icon.
                SetTVIcon(Node)

                ' Selecting the node fires AfterSelect, which fills in the drive's subfolders. The
                ' walk below can only find first-level folders on C:\ because of this step.
                If LCase(CStr(Node.Tag)) = "c:\" Then
                    TreeView.SelectedNode = Node
                    TreeView.SelectedNode.EnsureVisible()
                    TreeView.SelectedNode.Expand()
                End If
            Next

            ' x is the number of FileNodes entries and sets how many search rounds run.
            x = GetSubNodes()
            ' Although Static, the value is replaced by the next statement on every call, so
            ' nothing carries over between loads.
            Static sSubDir As String = ""

            ' Files is still 0 here, so the starting path joins the first two entries. For
            ' example, entries "C:" and "Apps" give "C:\Apps".
            sSubDir = FileNodes(Files) & "\" & FileNodes(Files + 1)  ' FileNodes is stored in Module - 04/04/2019

            ' Each round finds the node for the current path and selects it, which loads its
            ' children through AfterSelect. It then adds the next entry, so "C:\Apps" becomes
            ' "C:\Apps\PM" for a third entry of "PM". If a folder is missing, the path stops
            ' growing, and later rounds keep searching for the same path.
            For Files = 0 To x - 1

                If SearchForNode(sSubDir) = True Then
                    TreeView.SelectedNode = SearchNode
                    TreeView.SelectedNode.Expand()
                    TreeView.SelectedNode.EnsureVisible()

                    ' Guards the Tag read below in case selection left no node.
                    If TreeView.SelectedNode Is Nothing Then Exit Sub
                    varDirectory = TreeView.SelectedNode.Tag

                    ' A path equal to the drive root already ends in a backslash and is not
                    ' extended, so later rounds keep matching the root.
                    If sSubDir.ToUpper() <> "C:\" Then
                        sSubDir = sSubDir & "\" & FileNodes(Files + 2)
                    End If

                End If

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs for both user and programmatic selection. Each non-Computer node's children are cleared
    ''' and reloaded, so selecting it again never duplicates entries, and the list reflects the disk
    ''' at that moment.
    ''' </summary>
    Private Sub folderTree_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView.AfterSelect
        Try
            Dim sFullPath As String

            ' The Tag object is converted to String implicitly. The Computer node yields
            ' "Computer", and every other node yields a full path.
            sFullPath = TreeView.SelectedNode.Tag

            Select Case sFullPath
                Case "Computer"
                Case Else
                    TreeView.SelectedNode.Nodes.Clear()
                    subDirs(sFullPath)
            End Select

            ' Sets the tree-wide selected image. It applies only to nodes that have no
            ' SelectedImageIndex of their own, such as the folders added by subDirs.
            TreeView.SelectedImageIndex = 6
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' Errors are logged through the no-dialog handler, so a folder that cannot be read
            ' does not interrupt browsing.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills lstFiles with the names of the .sdf files in Path that exactly match the one expected
    ''' charts name for iVersionFrom and ProgramFlag. For example, version 6 with flag 3 lists only
    ''' "PMT6Charts.sdf" if it exists. Any other version or flag leaves the list empty.
    ''' </summary>
    Private Sub getFiles(ByVal Path As String)
        Try
            Dim str As String = ""
            Dim sFile As String = ""

            Dim Files() As String = Directory.GetFiles(Path)

            lstFiles.Items.Clear()
            ' Recorded before the loop, so lstFiles_Click can rebuild the full path even when no
            ' file matches.
            sPathName = Path

            For Each str In Files
                Dim di As System.IO.FileInfo
                Dim dirName As String
                di = New System.IO.FileInfo(str)
                dirName = di.Name

                ' The suffix test is case-insensitive and has no dot. The Select cases below still
                ' require the exact file name.
                If di.Name.ToLower().EndsWith("sdf") Then

                    Select Case udtGlobal.iVersionFrom
                        Case Is = 6

                            Select Case udtGlobal.ProgramFlag
                                Case Is = 1
                                    Select Case di.Name
                                        Case "PMB6Charts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 2
                                    Select Case di.Name
                                        Case "PMC6Charts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 5
                                    Select Case di.Name
                                        Case "JALTELIX6Charts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 3
                                    Select Case di.Name
                                        Case "PMT6Charts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 4
                                    Select Case di.Name
                                        Case "PMV6Charts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                            End Select
                        Case Is = 5
                            Select Case udtGlobal.ProgramFlag
                                Case Is = 1
                                    Select Case di.Name
                                        Case "PMBCharts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 2
                                    Select Case di.Name
                                        Case "PMCCharts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 5
                                    Select Case di.Name
                                        Case "JALTELIXCharts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 3
                                    Select Case di.Name
                                        Case "PMTCharts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                                Case Is = 4
                                    Select Case di.Name
                                        Case "PMVCharts.sdf"
                                            lstFiles.Items.Add(di.Name)

                                    End Select
                            End Select
                    End Select


                End If
            Next
            ' No item is preselected, so OK is enabled only after the user clicks a valid entry.
            lstFiles.SelectedIndex = -1
            Exit Sub

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' Unlike AfterSelect, failures here go through GeneralError.
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Treats any Tag of four characters or fewer as a drive root. For example, "C:\" is 3
    ''' characters, so it gets the drive icon. Longer paths get the folder icons 5 and 6.
    ''' </summary>
    Private Sub SetTVIcon(ByVal Nodx As TreeNode)
        'Check to see if it is a drive
        If Len(Nodx.Tag) > 4 Then
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 6
        Else
            Nodx.ImageIndex = DriveImageIndex(Nodx.Tag)
            Nodx.SelectedImageIndex = Nodx.ImageIndex
        End If
    End Sub
    ''' <summary>
    ''' Returns 3 for every drive. driveName does not affect the result.
    ''' </summary>
    Private Function DriveImageIndex(ByVal driveName As String) As Integer
        Dim driveImage As Integer

        driveImage = 3

        Return driveImage

    End Function
    ''' <summary>
    ''' Wraps FindNode and keeps the match in SearchNode, so the caller gets both a Boolean and the
    ''' node.
    ''' </summary>
    Public Function SearchForNode(strNodeTag As String) As Boolean
        SearchNode = FindNode(strNodeTag)
        If (SearchNode IsNot Nothing) Then
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Depth-first, pre-order search over the nodes loaded so far. It returns the first node whose
    ''' Tag text equals strNodeTag exactly, so "C:\Apps" does not match "C:\Apps\". Folders never
    ''' selected have no child nodes and cannot be found. Every node must have a non-null Tag, which
    ''' all nodes built here do.
    ''' </summary>
    Private Function FindNode(strNodeTag As String) As TreeNode
        For Each n As TreeNode In TreeView.Nodes
            If n.Tag.ToString() = strNodeTag Then
                Return n
            Else
                Dim child As TreeNode = FindNodeRecursive(n, strNodeTag)
                If child IsNot Nothing Then
                    Return child
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Same test as FindNode, one level down, recursing into each child before moving to its next
    ''' sibling.
    ''' </summary>
    Private Function FindNodeRecursive(n As TreeNode, strNodeTag As String) As TreeNode
        For Each tn As TreeNode In n.Nodes
            If tn.Tag.ToString() = strNodeTag Then
                Return tn
            Else
                Dim child As TreeNode = FindNodeRecursive(tn, strNodeTag)
                If child IsNot Nothing Then
                    Return child
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Checks the clicked file name against the one expected for the current version and product.
    ''' On a match it sets the connection string and gsPMPath and enables OK. Otherwise it explains
    ''' which file is needed and disables OK.
    ''' </summary>
    Private Sub lstFiles_Click(sender As Object, e As EventArgs) Handles lstFiles.Click
        Dim bTest As Boolean = True
        Dim bGood As Boolean = False
        Dim sFile As String = ""
        Dim sText As String = ""

        If bIsLoading = True Then
            Exit Sub
        End If

        bGood = False
        If lstFiles.SelectedItem Is Nothing Then Exit Sub
        sFile = lstFiles.SelectedItem.ToString()
        sText = ""

        ' iVersionFrom changes only when the item text equals one of these product names.
        ' Otherwise the version already in udtGlobal decides which file counts as valid.
        Select Case lstFiles.SelectedItem.ToString()
            Case "PMBoutique6", "PMChildsPlay6", "DorriNor6", "PMTailorMade6", "PMCurves6"
                udtGlobal.iVersionFrom = 6
            Case "PMBoutique5", "PMChildsPlay5", "DorriNor5", "PMTailorMade5", "PMCurves5"
                udtGlobal.iVersionFrom = 5

        End Select

        Select Case udtGlobal.iVersionFrom
            Case Is = 6

                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        Select Case sFile
                            Case "PMB6Charts.sdf"
                                bGood = True

                        End Select
                    Case Is = 2
                        Select Case sFile
                            Case "PMC6Charts.sdf"
                                bGood = True

                        End Select
                    Case Is = 5
                        Select Case sFile
                            Case "JALTELIX6Charts.sdf"
                                bGood = True

                        End Select
                    Case Is = 3
                        Select Case sFile
                            Case "PMT6Charts.sdf"
                                bGood = True

                        End Select
                    Case Is = 4
                        Select Case sFile
                            Case "PMV6Charts.sdf"
                                bGood = True

                        End Select
                End Select
            Case Is = 5
                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        Select Case sFile
                            Case "PMBCharts.sdf"
                                bGood = True

                        End Select
                    Case Is = 2
                        Select Case sFile
                            Case "PMCCharts.sdf"
                                bGood = True

                        End Select
                    Case Is = 5
                        Select Case sFile
                            Case "JALTELIXCharts.sdf"
                                bGood = True

                        End Select
                    Case Is = 3
                        Select Case sFile
                            Case "PMTCharts.sdf"
                                bGood = True

                        End Select
                    Case Is = 4
                        Select Case sFile
                            Case "PMVCharts.sdf"
                                bGood = True

                        End Select
                End Select
        End Select

        If bGood = True Then
            ' For example, sPathName "D:\PM6" with "PMT6Charts.sdf" gives "Data
            ' Source=D:\PM6\PMT6Charts.sdf".
            gsChartsFrom = "Data Source=" & sPathName & "\" & sFile
        End If


        If bGood = True Then

            ' Here gsPMPath becomes the full file path, not the folder that a node click stores.
            gsPMPath = sPathName & "\" & sFile
            btnOK.Enabled = True
        Else
            Select Case udtGlobal.iVersionFrom
                Case 6
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sText = "PatternMaster Boutique v6 can import only from PMB6Charts.sdf. This file could not be find in the selected location."
                        Case 2
                            sText = "PatternMaster Child's Play v6 can only import from PMC6Charts.sdf. This file could not be find in the selected location."
                        Case 5
                            sText = "PatternMaster Knits v6 can only import from JALTELIX6Charts.sdf. This file could not be find in the selected location."
                        Case 3
                            sText = "PatternMaster Tailor Made v6 can only import from PMT6Charts.sdf. This file could not be find in the selected location."
                        Case 4
                            sText = "PatternMasterCurves v6 can only import from PMV6Charts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sText & "  Please select another location or contact us for assistance."
                    ' The response is stored but not tested, so the dialog only informs the user.
                    iResponse = CustomBox(sMsg, 1)
                    btnOK.Enabled = False
                Case 5
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sText = "PatternMaster Boutique v5 can import only from PMBCharts.sdf. This file could not be find in the selected location."
                        Case 2
                            sText = "PatternMaster Child's Play v5 can only import from PMCCharts.sdf. This file could not be find in the selected location."
                        Case 5
                            sText = "PatternMaster Knits v5 can only import from JALTELIXCharts.sdf. This file could not be find in the selected location."
                        Case 3
                            sText = "PatternMaster Tailor Made v5 can only import from PMTCharts.sdf. This file could not be find in the selected location."
                        Case 4
                            sText = "PatternMasterCurves v5 can only import from PMVCharts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sText & "  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    btnOK.Enabled = False
                Case Else
                    ' Reached when iVersionFrom is neither 5 nor 6.
                    sMsg = "A valid import file could not be found.  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    btnOK.Enabled = False
            End Select

        End If


    End Sub
    ''' <summary>
    ''' Confirms the folder in gsPMPath, which normally comes from the last node click. It first
    ''' looks for the expected charts file directly in that folder, then in its Databases subfolder.
    ''' For example, "D:\PM6" with flag 1 checks "D:\PM6\PMB6Charts.sdf" and then
    ''' "D:\PM6\Databases\PMB6Charts.sdf".
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim bGood As Boolean = True
        Dim sPath As String = gsPMPath & "\Databases\"
        Dim sPMV6Path As String = gsPMPath & "\"
        Dim bTest As Boolean = False
        Dim sFile As String = ""
        Dim sText As String = ""
        Dim iVersion6X As Integer = 0
        Dim iVersion5X As Integer = 0

        ' Nothing has been clicked yet, so there is no folder to check.
        If gsPMPath = "" Then
            sMsg = "Please select the location of the previous version of the PatternMaster files."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        ' The version comes from the folder path itself. Any "6" in gsPMPath, other than the one in
        ' "(x86)", means version 6, and it is checked before "5", so a path containing both counts as 6. For example,
        ' "C:\PM5\Boutique6" gives 6. A path with neither digit, such as the "Computer" node's
        ' Tag, is rejected here.
        iVersion6X = InstrCount(gsPMPath.Replace("(x86)", ""), "6")
        ' Only the "6" count needs "(x86)" removed, since that text contains no "5".
        iVersion5X = InstrCount(gsPMPath, "5")

        If iVersion6X > 0 Then
            udtGlobal.iVersionFrom = 6
        ElseIf iVersion5X > 0 Then
            udtGlobal.iVersionFrom = 5
        Else
            sMsg = "A valid import file could not be found.  Please select another location or contact us for assistance."
            iResponse = CustomBox(sMsg, 1)
            frmUpgrade.btnUpgrade.Enabled = False
            Exit Sub
        End If

        ' Stores the version worked out from the path for later use.
        giProgramVersion = udtGlobal.iVersionFrom

        ' An unknown ProgramFlag leaves sFile empty. Both checks below then test a folder path,
        ' File.Exists returns False, and the failure branch runs with an empty product sentence.
        Select Case udtGlobal.iVersionFrom
            Case Is = 6

                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        sFile = "PMB6Charts.sdf"
                    Case Is = 2
                        sFile = "PMC6Charts.sdf"
                    Case Is = 5
                        sFile = "JALTELIX6Charts.sdf"
                    Case Is = 3
                        sFile = "PMT6Charts.sdf"
                    Case Is = 4
                        sFile = "PMV6Charts.sdf"
                End Select
            Case Is = 5
                Select Case udtGlobal.ProgramFlag
                    Case Is = 1
                        sFile = "PMBCharts.sdf"
                    Case Is = 2
                        sFile = "PMCCharts.sdf"
                    Case Is = 5
                        sFile = "JALTELIXCharts.sdf"
                    Case Is = 3
                        sFile = "PMTCharts.sdf"
                    Case Is = 4
                        sFile = "PMVCharts.sdf"
                End Select
        End Select

        ' The folder itself is tried first, so a copy there wins over one under Databases.
        If File.Exists(sPMV6Path + sFile) Then 'Added 2/21/23
            sPathName = sPMV6Path
            bTest = True
        ElseIf File.Exists(sPath + sFile) Then

            sPathName = sPath
            bTest = True
        End If


        If bTest = True Then
            ' sPathName already ends with a backslash, so no separator is added here.
            gsChartsFrom = "Data Source=" & sPathName & sFile
        End If


        If bTest = True Then
            frmUpgrade.txtFolder.Text = gsPMPath
            frmUpgrade.btnUpgrade.Enabled = True
            ' The dialog closes only on success. On failure it stays open so another folder can be
            ' picked.
            Dispose()

        Else

            Select Case udtGlobal.iVersionFrom
                Case 6
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sText = "PatternMaster Boutique v6 can import only from PMB6Charts.sdf. This file could not be find in the selected location."
                        Case 2
                            sText = "PatternMaster Child's Play v6 can only import from PMC6Charts.sdf. This file could not be find in the selected location."
                        Case 5
                            sText = "PatternMaster Knits v6 can only import from JALTELIX6Charts.sdf. This file could not be find in the selected location."
                        Case 3
                            sText = "PatternMaster Tailor Made v6 can only import from PMT6Charts.sdf. This file could not be find in the selected location."
                        Case 4
                            sText = "PatternMasterCurves v6 can only import from PMV6Charts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sText & "  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    ' Keeps frmUpgrade from starting an upgrade after a failed check.
                    frmUpgrade.btnUpgrade.Enabled = False
                Case 5
                    Select Case udtGlobal.ProgramFlag
                        Case 1
                            sText = "PatternMaster Boutique v5 can import only from PMBCharts.sdf. This file could not be find in the selected location."
                        Case 2
                            sText = "PatternMaster Child's Play v5 can only import from PMCCharts.sdf. This file could not be find in the selected location."
                        Case 5
                            sText = "PatternMaster Knits v5 can only import from JALTELIXCharts.sdf. This file could not be find in the selected location."
                        Case 3
                            sText = "PatternMaster Tailor Made v5 can only import from PMTCharts.sdf. This file could not be find in the selected location."
                        Case 4
                            sText = "PatternMasterCurves v5 can only import from PMVCharts.sdf. This file could not be find in the selected location."
                    End Select
                    sMsg = sText & "  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    frmUpgrade.btnUpgrade.Enabled = False
                Case Else
                    sMsg = "A valid import file could not be found.  Please select another location or contact us for assistance."
                    iResponse = CustomBox(sMsg, 1)
                    frmUpgrade.btnUpgrade.Enabled = False
            End Select

        End If
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closes without changing frmUpgrade. gsPMPath keeps whatever the last node click set.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Records the clicked node's Tag as the candidate folder. It does not validate the folder;
    ''' btnOk_Click does that later.
    ''' </summary>
    Private Sub TreeView_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeView.NodeMouseClick
        If bIsLoading = True Then
            Exit Sub
        End If
        ' Desktop, Documents, drive and folder nodes give real paths. The Computer node gives
        ' "Computer", which btnOk_Click rejects.
        gsPMPath = e.Node.Tag.ToString()
    End Sub
End Class
