' Runs a help window whose tabs show a help-center page, an index page built from the selected
' topic, browsable articles and training videos. Load restores the saved size and position, fills
' the three trees and opens the default pages. While bIsLoading is True, the tree and checkbox
' handlers return at once, so setup does not trigger navigation. Selecting an article also loads
' it into modPrintHTML as a paginated RTF document, which printing reuses. Done writes the window
' geometry to the settings, clears gbShowHelp and disposes the form.
Imports System.IO.Path
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting

Public Class frmHelp
    Dim Nodx, Nodx2, RootNode As TreeNode
    Dim sNodeText As String = ""
    Dim sDictItem As String = ""
    Dim sHelpItem As String = ""
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim iMovieIndex As Integer = -1
    Dim sArticleSelected As String = ""
    Dim bDoNotExpand As Boolean = False
    Dim bFullScreenMode As Boolean = False
    Dim sHTMLName As String = ""
    Dim sArticleName As String = ""
    Dim sGlossaryHTML As String = ""
    ''' <summary>
    ''' Both folder paths are built when the form instance is created, so gsSystemPath must already
    ''' be set by then.
    ''' </summary>
    Dim sHelpCenterPath As String = gsSystemPath & "\Help\HelpCenter\"
    Dim sArticlePath As String = gsSystemPath & "\Help\Articles\"
    Dim iTabSelected As Integer = 0

    Private Sub frmHelp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        gbShowHelp = False
        webIndex.Dispose()
        Me.Dispose()
    End Sub
    Private Sub frmHelpView_Load(sender As Object, e As EventArgs) Handles Me.Load
        bIsLoading = True
        gbShowHelp = True

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        udtGlobal.formHelpSize = New Size(udtGlobal.formHelpWidth, udtGlobal.formHelpHeight)
        udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

        ' A saved position of 0,0 means none was stored, so the form keeps its default location.
        If (udtGlobal.formHelpX = 0) And (udtGlobal.formHelpY = 0) Then
        Else
            Me.Location = udtGlobal.formHelpPt
        End If
        Me.Size = udtGlobal.formHelpSize
        ' Small displays shrink the form to 100 pixels under the display size, for example a
        ' 1024-wide screen gives a 924-wide form.
        If udtDisplay.Width < 1200 Then Me.Width = udtDisplay.Width - 100
        If udtDisplay.Height < 825 Then Me.Height = udtDisplay.Height - 100

        LoadHelpControlArrays()

        'Set the treeviews
        SetCommandTree()
        ' These run inside the bIsLoading window, so any selection made while filling the trees is
        ' ignored.
        SetArticlesTree()
        SetVideosTree()

        'Show the first article
        sArticleName = sArticlePath & "getfit.htm"
        If IO.File.Exists(sArticleName) = True Then
            webArticles.Navigate(sArticleName)
        End If

        'Navigate to the Help Center home page
        sHTMLName = sHelpCenterPath & "helpcenter.htm"
        If IO.File.Exists(sHTMLName) = True Then
            webCenter.Navigate(sHTMLName)
        End If

        bIsLoading = False

    End Sub

    Private Sub frmHelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
    Private Sub CenterMainPanel()
        Dim X, Y As Integer
        X = 0
        Y = 0

        'get x,y center values
        X = Me.Width - frmMain.Width
        Y = Me.Height - frmMain.Height

        'calculate x,y values to center
        X = X / 2
        Y = Y / 2

        Me.Location = New Point(X, Y)

    End Sub
    Private Sub tvIndex_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvIndex.AfterSelect
        If bIsLoading = True Then Exit Sub
        ' The node text is the key for the generated index page.
        sHelpItem = tvIndex.SelectedNode.Text

        ' Whatever file gsHelpHTML names after the call is shown, and a blank page appears if that
        ' file is absent.
        GeneratePEHelpHTML(sHelpItem)
        If IO.File.Exists(gsHelpHTML) = True Then
            webIndex.Navigate(gsHelpHTML)
        Else
            webIndex.Navigate("about:blank")
        End If

    End Sub
    Private Sub tbHelpGuide_Click(sender As Object, e As EventArgs) Handles tbHelpGuide.ItemClick
        If IO.File.Exists(gsSystemPath & "\Help\PM7Help.pdf") = True Then
            Process.Start(gsSystemPath & "\Help\PM7Help.pdf")
        End If
    End Sub
    Private Sub tbPEGuide_Click(sender As Object, e As EventArgs) Handles tbPEGuide.ItemClick
        If IO.File.Exists(gsSystemPath & "\Help\PMPatternEditor.pdf") = True Then
            Process.Start(gsSystemPath & "\Help\PMPatternEditor.pdf")
        End If
    End Sub
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles tbDone.ItemClick
        ' Both formHelpPt and formHelpX/Y are stored, but Load rebuilds the point from X and Y.
        udtGlobal.formHelpWidth = Me.Width
        udtGlobal.formHelpHeight = Me.Height
        udtGlobal.formHelpPt.X = Me.Location.X
        udtGlobal.formHelpPt.Y = Me.Location.Y
        udtGlobal.formHelpX = Me.Location.X
        udtGlobal.formHelpY = Me.Location.Y

        ' Persists the geometry so the next Load can restore it.
        Settings.UpdateConfigSettings()
        gbShowHelp = False

        webIndex.Dispose()
        webArticles.Dispose()

        Me.Dispose()

    End Sub

    Private Sub chkWPM_CheckedChanged(sender As Object, e As EventArgs) Handles chkWPM.CheckedChanged
        ' The checkbox state is never read; the flag simply flips on each change after loading and
        ' decides how videos open.
        If bIsLoading = True Then Exit Sub
        If bFullScreenMode = True Then
            bFullScreenMode = False
        Else
            bFullScreenMode = True
        End If
    End Sub
    Private Sub tvArticles_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvArticles.AfterSelect
        If bIsLoading = True Then Exit Sub

        sArticleSelected = tvArticles.SelectedNode.Text
        sArticleName = sArticlePath & modArticles.GetArticleName(sArticleSelected)
        If IO.File.Exists(sArticleName) = True Then
            webArticles.Navigate(sArticleName)
            ' Prepares the printable RTF copy with a footer titled by the selected article, ready
            ' for the Print button.
            modPrintHTML.RTFLoadDocument(sArticleName)
            modPrintHTML.SetRTFPageStyle()
            modPrintHTML.RTFAddPaginationFooter(sArticleSelected, True)
        End If
    End Sub
    Private Sub tvVideos_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvVideos.AfterSelect
        Dim sMoviePath As String = ""
        Dim MoviePath As String = gsSystemPath & "\Movies\"
        ' Reads the Windows Media Player version from its Program Files install, so the embedded
        ' player is used only when a new enough version exists.
        Dim sWMPPath As String = Combine(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Windows Media Player", "wmplayer.exe")
        Dim fvMedia As FileVersionInfo = Nothing
        If IO.File.Exists(sWMPPath) = True Then fvMedia = FileVersionInfo.GetVersionInfo(sWMPPath)

        Dim bWMPIs11 As Boolean = False

        If bIsLoading = True Then Exit Sub

        ' Each video node's Tag holds its index into the module's video list.
        Dim iVideoIndex As Integer = CInt(tvVideos.SelectedNode.Tag)

        ' A major version above 10 counts as version 11 or later; for example, 12 plays in WPM1
        ' unless full-screen mode is on.
        If fvMedia IsNot Nothing AndAlso fvMedia.FileMajorPart > 10 Then bWMPIs11 = True

        sMoviePath = MoviePath & modArticles.GetVideoName(iVideoIndex)

        If IO.File.Exists(sMoviePath) = True Then
            If bWMPIs11 = True Then
                If bFullScreenMode = True Then
                    Process.Start(sMoviePath)
                Else
                    WPM1.URL = sMoviePath
                End If
            Else
                ' Older or missing players hand the file to the default associated program.
                Process.Start(sMoviePath)
            End If

        Else
            sMsg = "The selected movie could not be found."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub tbSupport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbSupport.ItemClick
        ' The help window closes before the support dialog opens modally.
        Me.Close()
        frmTechSupport.ShowDialog()
    End Sub
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        'Release the Print Reports toolbar objects
        tbPrint.Enabled = False
        chkWPM.Enabled = False
        iTabSelected = 0

        If e.Page Is tabAll.TabPages(0) Then
            'Navigate to the Help Center home page
            sHTMLName = sHelpCenterPath & "helpcenter.htm"
            If IO.File.Exists(sHTMLName) = True Then
                webCenter.Navigate(sHTMLName)
            End If

        ElseIf e.Page Is tabAll.TabPages(1) Then
            ' An empty topic makes the index tab open on the generated default page.
            sHelpItem = ""
            GeneratePEHelpHTML(sHelpItem)
            If IO.File.Exists(gsHelpHTML) = True Then
                webIndex.Navigate(gsHelpHTML)
            End If
        ElseIf e.Page Is tabAll.TabPages(2) Then
            ' Only this tab sets iTabSelected to 2, which is the one case the Print handler acts
            ' on.
            iTabSelected = 2
            tbPrint.Enabled = True
            sArticleName = sArticlePath & "getfit.htm"
            ' Returning to the articles tab resets to the start article with no selected title, so
            ' any footer gets an empty title.
            sArticleSelected = ""
            If IO.File.Exists(sArticleName) = True Then
                webArticles.Navigate(sArticleName)
            End If
        ElseIf e.Page Is tabAll.TabPages(3) Then
            chkWPM.Enabled = True
        ElseIf e.Page Is tabAll.TabPages(4) Then
            tbPrint.Enabled = True
            ' Reloads whichever article was last set into both the browser and the RTF copy.
            webArticles.Navigate(sArticleName)
            modPrintHTML.RTFLoadDocument(sArticleName)
            modPrintHTML.SetRTFPageStyle()
            modPrintHTML.RTFAddPaginationFooter(sArticleSelected, True)
        End If

    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbPrint.ItemClick
        ' Printing works only in retail mode; evaluation mode shows a message instead.
        If gbRetailMode = True Then
            Select Case iTabSelected
                Case 2
                    If IO.File.Exists(sArticleName) = True Then
                        ' The RTF is rebuilt just before printing so the output matches the
                        ' current article and footer.
                        modPrintHTML.RTFLoadDocument(sArticleName)
                        modPrintHTML.SetRTFPageStyle()
                        modPrintHTML.RTFAddPaginationFooter(sArticleSelected, True)
                        modPrintHTML.PrintRTFDocument(True)
                    End If
                Case Else

            End Select

        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

End Class
