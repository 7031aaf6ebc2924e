' Shows the program's help window, whose tabs hold a help centre page, a topic index, printable
' articles and tutorial videos. Load restores the saved window size and position, fits the window
' to the display, and builds the trees while bIsLoading stops their AfterSelect handlers from
' acting. Picking an index topic has GenerateYCHelpHTML write the page at gsHelpHTML, which is
' then shown. Picking an article shows its HTML and loads it into the RTF print document. The
' article tree, the tab handler and the print button share sArticleName, sArticleSelected and
' iTabSelected.
Imports System.IO

#Region "FORM COMMENTS"
'Purpose:
'This form contains the various tutorials for the program. Tutorials videos
'are available as are as files the contain print able tutorials.
#End Region

Public Class frmHelp

    ''' <summary>
    ''' Reused scratch references while the trees are built; after Load, RootNode points at the
    ''' videos root because SetVideosTree runs last.
    ''' </summary>
    Dim Nodx As TreeNode
    Dim Nodx2 As TreeNode
    Dim RootNode As TreeNode

    Dim sNodeText As String = ""
    Dim sDictItem As String = ""
    Dim sHelpItem As String = ""
    ''' <summary>
    ''' True only during Load, so selections made while the trees are built do not generate pages or
    ''' start videos.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Dim iMovieIndex As Integer = -1
    Dim sArticleSelected As String = ""
    Dim bDoNotExpand As Boolean = False
    ''' <summary>
    ''' Flipped on each checkbox change rather than read from Checked, so it follows the checkbox
    ''' only if both start unchecked together.
    ''' </summary>
    Dim bFullScreenMode As Boolean = False

    Dim sHTMLName As String = ""
    Dim sArticleName As String = ""
    Dim sGlossaryHTML As String = ""

    ''' <summary>
    ''' Built once when the form is created from gsSystemPath, so a later change to gsSystemPath
    ''' does not reach these paths.
    ''' </summary>
    Dim sHelpCenterPath As String = gsSystemPath & "\Help\HelpCenter\"
    Dim sArticlePath As String = gsSystemPath & "\Help\Articles\"

    ''' <summary>
    ''' Set to 2 only while the articles tab is showing; the print handler acts only on that value.
    ''' </summary>
    Dim iTabSelected As Integer = 0

    ''' <summary>
    ''' Unlike Done, closing this way disposes the browsers without saving the window size or
    ''' position.
    ''' </summary>
    Private Sub frmHelp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        gbShowHelp = False
        webIndex.Dispose()
        webArticles.Dispose()
        Me.Dispose()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bIsLoading = True
        gbShowHelp = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        udtGlobal.formHelpSize = New Size(udtGlobal.formHelpWidth, udtGlobal.formHelpHeight)
        udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)
        ' A saved position of exactly (0,0) counts as never saved, so the form keeps its default
        ' location.
        If udtGlobal.formHelpX = 0 And udtGlobal.formHelpY = 0 Then
        Else
            Me.Location = udtGlobal.formHelpPt
        End If
        Me.Size = udtGlobal.formHelpSize

        ' Runs after the saved size is applied, so it overrides it; on a display 1024 wide the
        ' form becomes 924 wide.
        If udtDisplay.Width < 1200 Then
            Me.Width = udtDisplay.Width - 100
        End If
        If udtDisplay.Height < 825 Then
            Me.Height = udtDisplay.Height - 100
        End If

        ' The trees are built while bIsLoading is still True, because setting SelectedNode at the
        ' end of each builder raises AfterSelect.
        LoadHelpControlArrays()
        SetIndexTree()
        SetArticlesTree()
        SetVideosTree()

        ' The default article is shown at start with sArticleSelected still empty.
        sArticleName = sArticlePath & "getfit.htm"
        If File.Exists(sArticleName) Then
            webArticles.Navigate(sArticleName)
        End If

        sHTMLName = sHelpCenterPath & "helpcenter.htm"
        If File.Exists(sHTMLName) Then
            webCenter.Navigate(sHTMLName)
        End If

        bIsLoading = False
    End Sub

    Private Sub frmHelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub CenterMainPanel()
        Dim H As Integer = 0
        Dim V As Integer = 0
        ' Half the difference between this form's size and the main form's size, taken as screen
        ' coordinates; a 900-wide form and a 1300-wide main form give X = -200.
        H = Me.Width - frmYardageMain.Width
        V = Me.Height - frmYardageMain.Height
        H = CInt(H / 2)
        V = CInt(V / 2)
        Me.Location = New Point(H, V)
    End Sub

    Private Sub tvIndex_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvIndex.AfterSelect
        If bIsLoading Then Exit Sub
        ' The node text is the topic key; if no page is written, the browser is blanked so it does
        ' not keep an old topic.
        sHelpItem = tvIndex.SelectedNode.Text
        GenerateYCHelpHTML(sHelpItem)
        If File.Exists(gsHelpHTML) Then
            webIndex.Navigate(gsHelpHTML)
        Else
            webIndex.Navigate("about:blank")
        End If
    End Sub

    Private Sub btnHelpGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHelpGuide.ItemClick
        ' Opened with whatever program the shell links to PDF files; nothing happens if the file
        ' is missing.
        If File.Exists(gsSystemPath & "\Help\PM7Help.pdf") Then
            System.Diagnostics.Process.Start(gsSystemPath & "\Help\PM7Help.pdf")
        End If
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDone.ItemClick
        ' Load rebuilds formHelpPt from formHelpX and formHelpY, so those two fields carry the
        ' position into the next session.
        udtGlobal.formHelpWidth = Me.Width
        udtGlobal.formHelpHeight = Me.Height
        udtGlobal.formHelpPt.X = Me.Location.X
        udtGlobal.formHelpPt.Y = Me.Location.Y
        udtGlobal.formHelpX = Me.Location.X
        udtGlobal.formHelpY = Me.Location.Y
        UpdateConfigSettings()
        gbShowHelp = False
        webIndex.Dispose()
        webArticles.Dispose()
        Me.Dispose()
    End Sub

    Private Sub chkWPM_CheckedChanged(sender As Object, e As EventArgs) Handles chkWPM.CheckedChanged
        If bIsLoading Then Exit Sub
        bFullScreenMode = Not bFullScreenMode
    End Sub

    Private Sub tvArticles_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvArticles.AfterSelect
        If bIsLoading Then Exit Sub
        ' The node text is mapped to a file name; the RTF load and footer prepare the document the
        ' print button uses.
        sArticleSelected = tvArticles.SelectedNode.Text
        sArticleName = sArticlePath & GetArticleName(sArticleSelected)
        If File.Exists(sArticleName) Then
            webArticles.Navigate(sArticleName)
            RTFLoadDocument(sArticleName)
            SetRTFPageStyle()
            RTFAddPaginationFooter(sArticleSelected, True)
        End If
    End Sub

    Private Sub tvVideos_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvVideos.AfterSelect
        Dim sFileName As String = ""
        Dim sVideoPath As String = gsSystemPath & "\Movies\"

        If bIsLoading Then Exit Sub

        ' The installed Windows Media Player's file version decides whether the movie plays in the
        ' embedded player.
        Dim VersionInfo As FileVersionInfo = Nothing
        ' With no wmplayer.exe at this path, the file opens as it does with an older player.
        Dim sPlayer As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Windows Media Player", "wmplayer.exe")
        If File.Exists(sPlayer) Then VersionInfo = FileVersionInfo.GetVersionInfo(sPlayer)

        Dim bNewVersion As Boolean = False

        ' The Tag holds the video index; the "Program" root also has Tag 0, so selecting it plays
        ' the same movie as "Introduction".
        Dim iVideoIndex As Integer = CInt(tvVideos.SelectedNode.Tag)
        ' A major version such as 12 counts as new; with version 10 or no player found, the file
        ' goes to the shell instead.
        If VersionInfo IsNot Nothing AndAlso VersionInfo.FileMajorPart > 10 Then
            bNewVersion = True
        End If

        sFileName = sVideoPath & GetVideoName(iVideoIndex)
        If File.Exists(sFileName) Then
            ' With a new player, full-screen mode hands the file to the shell, and otherwise the
            ' embedded player loads it.
            If bNewVersion Then
                If bFullScreenMode Then
                    System.Diagnostics.Process.Start(sFileName)
                Else
                    WPM1.URL = sFileName
                End If
            Else
                System.Diagnostics.Process.Start(sFileName)
            End If
        Else
            sMsg = "The selected movie could not be found."
            iResponse = CustomBox(sMsg, vbOKCancel)
        End If
    End Sub

    Private Sub tbSupport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbSupport.ItemClick
        ' The help form closes first, so the support dialog opens on its own as a modal window.
        Me.Close()
        frmTechSupport.ShowDialog()
    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        ' Each tab change first disables printing and the player checkbox and resets iTabSelected;
        ' only the matching branch turns them back on.
        tbPrint.Enabled = False
        chkWPM.Enabled = False
        iTabSelected = 0
        If e.Page Is tabAll.TabPages(0) Then
            sHTMLName = sHelpCenterPath & "helpcenter.htm"
            If File.Exists(sHTMLName) Then
                webCenter.Navigate(sHTMLName)
            End If
        ElseIf e.Page Is tabAll.TabPages(1) Then
            sHelpItem = ""
            ' An empty topic asks GenerateYCHelpHTML for its page without a topic.
            GenerateYCHelpHTML(sHelpItem)
            If File.Exists(gsHelpHTML) Then
                webIndex.Navigate(gsHelpHTML)
            End If
        ElseIf e.Page Is tabAll.TabPages(2) Then
            iTabSelected = 2
            tbPrint.Enabled = True
            ' Showing this tab always reopens the default article, and clears the last tree choice.
            sArticleName = sArticlePath & "getfit.htm"
            sArticleSelected = ""
            If File.Exists(sArticleName) Then
                webArticles.Navigate(sArticleName)
            End If
        ElseIf e.Page Is tabAll.TabPages(3) Then
            chkWPM.Enabled = True
        ElseIf e.Page Is tabAll.TabPages(4) Then
            tbPrint.Enabled = True
            ' Reuses the article and title left by the articles tab or tree; after a visit to the
            ' articles tab this is the default article with an empty title.
            webArticles.Navigate(sArticleName)
            RTFLoadDocument(sArticleName)
            SetRTFPageStyle()
            RTFAddPaginationFooter(sArticleSelected, True)
        End If
    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbPrint.ItemClick
        ' Printing works only in retail mode, and only for the articles tab. The RTF document is
        ' reloaded from the current file before it prints.
        If gbRetailMode Then
            Select Case iTabSelected
                Case 2
                    If File.Exists(sArticleName) Then
                        RTFLoadDocument(sArticleName)
                        SetRTFPageStyle()
                        RTFAddPaginationFooter(sArticleSelected, True)
                        PrintRTFDocument(True)
                    End If
            End Select
        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, vbOKCancel)
        End If
    End Sub

    'The index tree replaces the table of contents for the help guide.
    Private Sub SetIndexTree()
        ' Only the root gets a Tag; topics are looked up by their Text in tvIndex_AfterSelect.
        RootNode = tvIndex.Nodes.Add("Yardage Calculator")
        RootNode.Tag = "Yardage"
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Open Files")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Group Patterns")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Layout Setup")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Stripes/Plaids")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Show Stripes/Plaids")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Placement Tools")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Calculate Yardage")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Place Text")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Print Layout")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Save Layout")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("Save Layout Details")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Nodx = RootNode.Nodes.Add("View/Save Layout Details")
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' Selecting the root raises AfterSelect, which bIsLoading skips during Load.
        tvIndex.SelectedNode = tvIndex.Nodes(0)
    End Sub

    Friend Sub SetVideosTree()
        ' Each Tag is the index passed to GetVideoName, so a new movie needs a node with the next
        ' index.
        RootNode = tvVideos.Nodes.Add("Program")
        RootNode.Tag = 0
        RootNode.ImageIndex = 7
        RootNode.SelectedImageIndex = 7

        Nodx = RootNode.Nodes.Add("Introduction")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 0

        Nodx = RootNode.Nodes.Add("Style Catalog")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 1

        Nodx = RootNode.Nodes.Add("Printing")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 2

        Nodx = RootNode.Nodes.Add("Yardage Calculator")
        Nodx.ImageIndex = 6
        Nodx.SelectedImageIndex = 6
        Nodx.Tag = 3

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        ' As with the index tree, this selection fires during Load and is skipped, so no movie
        ' starts.
        tvVideos.SelectedNode = tvVideos.Nodes(0)
    End Sub

End Class
