Imports System.IO

''' <summary>
''' Help window with one tree and viewer per tab. Tab handlers pick pages by index, so the page
''' order set in the designer must stay in step with tabAll_SelectedPageChanged.
''' </summary>
Public Class frmHelp

    Private sNodeText As String = ""
    Private sDictItem As String = ""
    Private sHelpItem As String = ""
    Private bIsLoading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private iMovieIndex As Integer = -1
    Private sArticleSelected As String = ""
    Private bDoNotExpand As Boolean = False
    Private bFullScreenMode As Boolean = False
    Private sHTMLName As String = ""
    Private sArticleName As String = ""
    Private sGlossaryHTML As String = ""
    ''' <summary>
    ''' These paths are built when the form object is created, so gsSystemPath must already be set
    ''' by then.
    ''' </summary>
    Private sHelpCenterPath As String = gsSystemPath & "\Help\HelpCenter\"
    Private sArticlePath As String = gsSystemPath & "\Help\Articles\"
    Private sSettingsHTML As String = gsSystemPath & "\Contents\HTML\Settings.htm"
    Private iTabSelected As Integer = 0

    Private Sub frmHelpView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Filling the trees raises AfterSelect, and this flag makes those handlers return
            ' early. It is cleared in Finally so a failed load never leaves the handlers off.
            bIsLoading = True

            gbShowHelp = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            udtGlobal.formHelpSize = New System.Drawing.Size(udtGlobal.formHelpSize.Width, udtGlobal.formHelpSize.Height)
            udtGlobal.formHelpPt = New System.Drawing.Point(udtGlobal.formHelpPt.X, udtGlobal.formHelpPt.Y)
            Me.Location = udtGlobal.formHelpPt
            Me.Size = udtGlobal.formHelpSize

            ' Shrinks the restored size on small displays, e.g. a display 1024 wide gives a form
            ' 924 wide.
            If udtDisplay.Width < 1200 Then Me.Width = udtDisplay.Width - 100
            If udtDisplay.Height < 825 Then Me.Height = udtDisplay.Height - 100

            LoadHelpControlArrays()
            SetStyleSettingsTree()
            SetHelpTree()
            SetIndexTree()
            SetArticlesTree()
            SetVideosTree()
            SetGlossaryTree()

            ' An empty sHelpItem produces the default help page. Contents and Index both show the
            ' same generated gsHelpHTML file, so each selection overwrites it.
            GenerateHelpHTML(sHelpItem)
            If File.Exists(gsHelpHTML) Then webContents.Navigate(gsHelpHTML)

            'load the getting started article into the article tab
            sArticleName = sArticlePath & "getfit.htm"
            If File.Exists(sArticleName) Then webArticles.Navigate(sArticleName)

            'load the help center page
            sHTMLName = sHelpCenterPath & "helpcenter.htm"
            If File.Exists(sHTMLName) Then webCenter.Navigate(sHTMLName)

            'enable the save button if not in release mode
            If gbReleaseMode = False Then btnSave.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            'show the RTF control if not in release mode
            If gbReleaseMode = False Then tabRTF.PageVisible = True

        Catch ex As Exception

            'handle the error
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally

            bIsLoading = False

        End Try

    End Sub

    Private Sub frmHelpView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        gbShowHelp = False

        'dispose of web browsers
        webContents.Dispose()

        Me.Dispose()

    End Sub

    Private Sub frmHelp_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Offset is half the size difference between this form and frmMain, e.g. 1302 - 1000 = 302
    ''' gives 151. The "/" result is rounded when stored in an Integer, so 303 / 2 gives 152.
    ''' </summary>
    Private Sub CenterMainPanel()

        Dim iX As Integer = 0
        Dim iY As Integer = 0

        'this procedure centers the main panel on the screen
        iX = Me.Width - frmMain.Width
        iY = Me.Height - frmMain.Height

        iX = iX / 2
        iY = iY / 2

        'set the loaction of the form
        Me.Location = New Point(iX, iY)

    End Sub

    Private Sub tvSettings_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvSettings.AfterSelect

        If bIsLoading = True Then Exit Sub

        'get the clicked node
        sDictItem = tvSettings.SelectedNode.Text

        GenerateSettingsHTML(sDictItem)

        ' A missing generated file shows a blank page instead of leaving the previous entry on
        ' screen.
        If File.Exists(sSettingsHTML) Then webSettings.Navigate(sSettingsHTML) Else webSettings.Navigate("about:blank")

    End Sub

    Private Sub tvIndex_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvIndex.AfterSelect

        If bIsLoading = True Then Exit Sub

        'get the selected item
        sHelpItem = tvIndex.SelectedNode.Text

        'generate html
        GenerateHelpHTML(sHelpItem)

        'show the html in the web browser
        If File.Exists(gsHelpHTML) Then webIndex.Navigate(gsHelpHTML)

    End Sub

    Private Sub tvContents_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvContents.AfterSelect

        If bIsLoading = True Then Exit Sub

        'get the selected item
        sHelpItem = tvContents.SelectedNode.Text

        'generate html
        GenerateHelpHTML(sHelpItem)

        'show the html in the web browser
        If File.Exists(gsHelpHTML) Then webContents.Navigate(gsHelpHTML)

    End Sub

    Private Sub tvGlossary_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvGlossary.AfterSelect

        If bIsLoading = True Then Exit Sub

        'get the selected item
        sDictItem = tvGlossary.SelectedNode.Text

        'generate html
        GenerateGlossaryHTML(sDictItem)

        'show the html in the web browser
        If File.Exists(sGlossaryHTML) Then webGlossary.Navigate(sGlossaryHTML)

    End Sub

    ''' <summary>
    ''' Opens the PDF with whatever the shell has set for .pdf files. A missing file does nothing
    ''' and shows no message.
    ''' </summary>
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles tbSettingsGuide.ItemClick

        'open the PMSettings.pdf file in the Adobe viewer
        If File.Exists(gsSystemPath & "\Help\PMSettings.pdf") = True Then
            System.Diagnostics.Process.Start(gsSystemPath & "\Help\PMSettings.pdf")
        End If

    End Sub

    Private Sub btnMeasure_ItemClick(sender As Object, e As EventArgs) Handles tbMeasureGuide.ItemClick

        'open the PMFitGuide.pdf file in the Adobe viewer
        If File.Exists(gsSystemPath & "\Help\PMFitGuide.pdf") = True Then
            System.Diagnostics.Process.Start(gsSystemPath & "\Help\PMFitGuide.pdf")
        End If

    End Sub

    Private Sub btnHelpGuide_Click(sender As Object, e As EventArgs) Handles tbHelpGuide.ItemClick

        'open the PM7Help.pdf file in the Adobe viewer
        If File.Exists(gsSystemPath & "\Help\PM7Help.pdf") = True Then
            System.Diagnostics.Process.Start(gsSystemPath & "\Help\PM7Help.pdf")
        End If

    End Sub

    Private Sub btnEUlA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEUlA.ItemClick

        'create the file name
        Dim sFileName As String = GetEULALink()

        'open the EULA file in its viewer
        If File.Exists(sFileName) = True Then
            System.Diagnostics.Process.Start(sFileName)
        End If

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles tbDone.ItemClick

        ' Size and position are copied back before UpdateConfigSettings so the next load restores
        ' them.
        udtGlobal.formHelpSize.Width = Me.Width
        udtGlobal.formHelpSize.Height = Me.Height

        udtGlobal.formHelpPt.X = Me.Location.X
        udtGlobal.formHelpPt.Y = Me.Location.Y

        UpdateConfigSettings()

        gbShowHelp = False
        gsHelpFlag = ""

        'dispose of web browsers
        webContents.Dispose()
        webIndex.Dispose()
        webArticles.Dispose()

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Flips the flag on each change instead of reading the check state. chkWPM is enabled only on
    ''' the Videos tab.
    ''' </summary>
    Private Sub chkWPM_CheckedChanged(sender As Object, e As EventArgs) Handles chkWPM.CheckedChanged

        If bIsLoading = True Then Exit Sub

        'toggle the full screen mode flag
        bFullScreenMode = Not bFullScreenMode

    End Sub

    ''' <summary>
    ''' The RTF copy is kept in step with the article shown so printing and the RTF tab use the same
    ''' document.
    ''' </summary>
    Private Sub tvArticles_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvArticles.AfterSelect

        If bIsLoading = True Then Exit Sub

        'get the clicked node
        sArticleSelected = tvArticles.SelectedNode.Text

        'get the article name from the dictionary
        sArticleName = sArticlePath & GetArticleName(sArticleSelected)

        'navigate to the article
        If File.Exists(sArticleName) Then

            webArticles.Navigate(sArticleName)

            'load the article into the RTF control
            RTFLoadDocument(sArticleName)

            'set the page margins
            SetRTFPageStyle()

            'add a pagination string to the top of each page
            RTFAddPaginationFooter(sArticleSelected, True)

        End If

    End Sub

    ''' <summary>
    ''' The node Tag must hold a value CInt can convert. It is the index passed to GetVideoName.
    ''' </summary>
    Private Sub tvVideos_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvVideos.AfterSelect

        Dim sFileName As String = ""
        Dim sFolder As String = gsSystemPath & "\Movies\"
        Dim iMovieIndex As Integer = 0
        Dim bUseVS As Boolean = False

        If bIsLoading = True Then Exit Sub

        ' Reads the version of wmplayer.exe under Program Files, once a video is chosen.
        Dim sWmpPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Windows Media Player", "wmplayer.exe")
        Dim fvi As FileVersionInfo = If(File.Exists(sWmpPath), FileVersionInfo.GetVersionInfo(sWmpPath), Nothing)

        'get the index of the selected movie
        iMovieIndex = CInt(tvVideos.SelectedNode.Tag)

        'see if they are running vista or windows 7
        If fvi IsNot Nothing AndAlso fvi.FileMajorPart > 10 Then bUseVS = True

        'get the movie name
        sFileName = sFolder & GetVideoName(iMovieIndex)

        If File.Exists(sFileName) Then

            If bUseVS Then

                'is full screen mode checked
                If bFullScreenMode = True Then
                    'open the movie in the Windows Media Player
                    System.Diagnostics.Process.Start(sFileName)
                Else
                    'show the video in the web player
                    WPM1.URL = sFileName
                End If

            Else
                'open the movie in the Windows Media Player
                System.Diagnostics.Process.Start(sFileName)
            End If

        Else
            'the movie file could not be found
            sMsg = "The selected movie could not be found."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    Private Sub tbSupport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbSupport.ItemClick

        ' The help window closes before the support dialog opens, so the two are never shown
        ' together.
        Me.Close()

        'open the tech support form
        frmTechSupport.ShowDialog()

    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        ' Print and full screen start disabled on every tab change, and only the Articles, Videos
        ' and Sewing tabs turn them back on.
        tbPrint.Enabled = False
        chkWPM.Enabled = False

        ' btnPrint_ItemClick prints only when this is 4 (Articles) or 6 (Sewing Help). Any other
        ' tab leaves it at 0.
        iTabSelected = 0

        If e.Page Is tabAll.TabPages(0) Then

            'show the help center web page
            sHTMLName = sHelpCenterPath & "helpcenter.htm"
            If File.Exists(sHTMLName) Then webCenter.Navigate(sHTMLName)

        ElseIf e.Page Is tabAll.TabPages(1) Then

            sHelpItem = ""
            GenerateHelpHTML(sHelpItem)
            If File.Exists(gsHelpHTML) Then webContents.Navigate(gsHelpHTML)

        ElseIf e.Page Is tabAll.TabPages(2) Then

            sHelpItem = ""
            GenerateHelpHTML(sHelpItem)
            If File.Exists(gsHelpHTML) Then webIndex.Navigate(gsHelpHTML)

        ElseIf e.Page Is tabAll.TabPages(3) Then

            sDictItem = ""
            GenerateSettingsHTML(sDictItem)
            If File.Exists(sSettingsHTML) Then webSettings.Navigate(sSettingsHTML)

        ElseIf e.Page Is tabAll.TabPages(4) Then

            iTabSelected = 4

            tbPrint.Enabled = True

            'load the getting started article into the article tab
            sArticleName = gsSystemPath & "\Help\Articles\gettingstartedarticle.htm"
            sArticleSelected = ""
            If File.Exists(sArticleName) Then webArticles.Navigate(sArticleName)

        ElseIf e.Page Is tabAll.TabPages(5) Then

            chkWPM.Enabled = True

        ElseIf e.Page Is tabAll.TabPages(6) Then

            iTabSelected = 6

            ' Printing of the glossary is offered only in retail mode.
            tbPrint.Enabled = gbRetailMode

            'load the glossary into the sewing tab
            sGlossaryHTML = gsSystemPath & "\Contents\HTML\Glossary.htm"

            'generate the html every time to ensure display settings are correct
            GenerateGlossaryHTML(sDictItem)
            If File.Exists(sGlossaryHTML) Then webGlossary.Navigate(sGlossaryHTML)

        ElseIf e.Page Is tabAll.TabPages(7) Then

            ' The RTF tab is made visible only outside release mode. sGlossaryHTML is set only
            ' once the Sewing Help tab has been shown, so before that the File.Exists check skips
            ' the load.
            If gbReleaseMode = False Then

                'load the glossary into the RTF control
                If File.Exists(sGlossaryHTML) Then

                    webGlossary.Navigate(sGlossaryHTML)

                    'load the article into the RTF control
                    RTFLoadDocument(sGlossaryHTML)

                    'set the page margins
                    SetRTFPageStyle()

                    'add a pagination string to the top of each page
                    RTFAddPaginationFooter("", True)

                End If

            Else

                tbPrint.Enabled = True

                'load last selected article into the RTF control
                webArticles.Navigate(sArticleName)

                'load the article into the RTF control
                RTFLoadDocument(sArticleName)

                'set the page margins
                SetRTFPageStyle()

                'add a pagination string to the top of each page
                RTFAddPaginationFooter(sArticleSelected, True)

            End If

        End If

    End Sub

    ''' <summary>
    ''' The RTF control is reloaded before each print so the preview matches the current article or
    ''' glossary, not an earlier load. Margins and footer are applied after the load because they
    ''' act on the loaded document.
    ''' </summary>
    Private Sub btnPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbPrint.ItemClick

        If gbRetailMode = True Then

            Select Case iTabSelected

                Case 4

                    If File.Exists(sArticleName) Then

                        'load the article into the RTF control
                        RTFLoadDocument(sArticleName)

                        'set the page margins
                        SetRTFPageStyle()

                        'add a pagination string to the top of each page
                        RTFAddPaginationFooter(sArticleSelected, True)

                        'show the print preview form with the contents of the RTF control loaded
                        PrintRTFDocument(True)

                    End If

                Case 6

                    If File.Exists(sGlossaryHTML) Then

                        webGlossary.Navigate(sGlossaryHTML)

                        'load the article into the RTF control
                        RTFLoadDocument(sGlossaryHTML)

                        'set the page margins
                        SetRTFPageStyle()

                        'add a pagination string to the top of each page
                        RTFAddPaginationFooter("", True)

                        'show the print preview form with the contents of the RTF control loaded
                        PrintRTFDocument(True)

                    End If

            End Select

        Else
            ' In evaluation mode the message shows even though the Print button stays enabled on
            ' the Articles tab.
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    ''' <summary>
    ''' Writes the current RTF control contents as OpenXml to Glossary.docx, replacing any existing
    ''' file. The button is shown only outside release mode.
    ''' </summary>
    Private Sub btnSave_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick

        Dim sName As String = gsSystemPath & "\Contents\Glossary.docx"

        rtfEdit.SaveDocument(sName, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)

    End Sub

End Class
