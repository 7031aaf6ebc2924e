Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports System.IO
Imports CADEngine.NET

Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub frmCatalog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' The save buttons are shown only when not in release mode.
            If gbReleaseMode Then
            Else
                btnSave1.Visible = True
                btnSave2.Visible = True
                btnSave3.Visible = True
            End If

            'Set variables for code compatibility purposes
            gActiveCAD = CAD1
            gsDrawFrontCAD = CAD2
            gsDrawBackCAD = CAD3

            ' tsDone_ItemClick treats this value, or an empty one, as having no real caller and
            ' falls back to frmWelcome.
            gsFormFlag = Name
            gsHelpFlag = Name

            gbStyleSaved = False

            ResetStyleName(True)
            LoadCatalogArrays()
            LoadFitDefaultsRecord(giGarmentType)
            LoadDesignDefaultsRecord(giGarmentType)
            DrawWomen()

            'Set CAD1 options
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(False)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)
            'Set CAD2 options (Front Design Sketch)
            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)
            'Set CAD3 options (Back Design Sketch)
            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' The zoom delay applies only to the two preview sketches.
            CAD2.DelayZoomAllTool(100)
            CAD3.DelayZoomAllTool(100)

            'Set CADLayout options
            CADLayout.SetTextHeight(-1, udtText.TextHeight)
            CADLayout.SetConstructionPoint(False)
            CADLayout.SetPreviewMode(True)
            CADLayout.ShowScrollBars(False)
            CADLayout.SetHandlePoint(False)

            'Initializes the CATALOG
            webCatalog.ObjectForScripting = Me

            'Suppress ScriptError Dialog Boxes
            webCatalog.ScriptErrorsSuppressed = True

            LoadOpenStylesNavBar()

            ResetStyleName(True)

            ' The fit and design defaults above were loaded with the garment type passed in from
            ' the previous screen. It is only cleared now, and the open-with-style branch then
            ' replaces it with LastSavedGarmentType.
            giTempGarmentType = giGarmentType
            giGarmentType = GarmentTypes.None
            udtStyle.GarmentType = GarmentTypes.None

            If gbOpenWithStyle Then
                udtStyle.StyleName = gsOpenStyleName
                giGarmentType = udtGlobal.LastSavedGarmentType
                giTempGarmentType = giGarmentType
                'Show selected style that was in design settings form before PE
                ViewSelectedStyleRecord()
                ' Tab 0 is the catalog and tab 1 is the summary. sTabSelected records which of the
                ' two is shown.
                tabAll.SelectedTabPage = tabAll.TabPages(1)
                sTabSelected = "Summary"
                btnOpen.Enabled = True
                btnUpdate.Enabled = True
                btnDelete.Enabled = True
                btnReport.Enabled = True
                btnEmail.Enabled = True
                btnPrint.Enabled = True
                ' The guide sheet and yardage print buttons start disabled even when a style is
                ' opened directly.
                btnPrintGuideSheet.Enabled = False
                btnPrintYardage.Enabled = False
                btnPE.Enabled = True
                btnYC.Enabled = True
                chkShowAllStyles.Checked = False
            Else
                'Redirect the catalog Browser control to the appropriate HTML save path
                GenerateCatalogHTML()
                If File.Exists(sHTMLCatalog) Then
                    webCatalog.Navigate(sHTMLCatalog)
                End If
                ' giTempGarmentType keeps the garment type saved before giGarmentType was set to
                ' None a few lines up.
                giGarmentType = GarmentTypes.None
                ResetStyleName(True)
                sTabSelected = "Catalog"
                chkShowAllStyles.Checked = udtGlobal.ShowAllStyles
            End If

            ' This runs after ViewSelectedStyleRecord, so it replaces the value that method set on
            ' chkStyleActive from the style record.
            udtStyle.StyleActive = True
            chkStyleActive.Checked = True
            chkExpand.Checked = udtGlobal.OpenExpand
            ExpandNavBar()

            lblUnits0.Text = udtGlobal.sUnitsAbr
            lblUnits1.Text = udtGlobal.sUnitsAbr
            lblUnits2.Text = udtGlobal.sYdUnits
            lblSelvage0.Text = udtGlobal.sUnitsAbr
            lblSelvage1.Text = udtGlobal.sUnitsAbr

            ' The cursors are reset here and in the catch, so a failed load does not leave a wait
            ' cursor on either form.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

            bIsLoading = False
        Catch exc As Exception
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        End Try

    End Sub
    ''' <summary>
    ''' Every field, picture, label and drawing is cleared first, so a style with no images, notes
    ''' or layouts never shows values left from the previously viewed style.
    ''' </summary>
    Friend Sub ViewSelectedStyleRecord()
        Dim sFileName As String = ""
        ' The image folder is fixed from giGarmentType at entry. The record loads below do not
        ' change which folder is searched.
        Dim sImagePath As String = GetGarmentTypeForSummaries(giGarmentType) & "\Photos\"
        Try
            'Show selected style that was in design settings form before PE
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            udtStyle.Description = ""
            udtStyle.FrontView = ""
            udtStyle.SideView = ""
            udtStyle.BackView = ""
            udtStyle.Notes = ""
            txtStyleDescription.Text = ""
            txtNotes.Text = ""
            txtFabrics.Text = ""
            cmbLayouts.Properties.Items.Clear()

            'Reset Layout variables
            udtLayout.LayoutName = ""
            udtLayout.FWidth = 0.0#
            udtLayout.FLength = 0.0#
            udtLayout.TopSelvage = 0.0#
            udtLayout.BottomSelvage = 0.0#
            udtLayout.Swatch = ""
            udtLayout.FabricDesc = ""
            lblLength.Text = ""
            lblLengthYds.Text = ""
            lblWidth.Text = ""
            lblTop.Text = ""
            lblBottom.Text = ""
            lblSpreadType.Text = "Spread Type: "
            picFront.Image = Nothing
            picSide.Image = Nothing
            picBack.Image = Nothing
            picSwatch.Image = Nothing
            CADLayout.ClearDrawing()
            CADLayout.RedrawTool()
            CAD2.ClearDrawing()
            CAD2.RedrawTool()
            CAD3.ClearDrawing()
            CAD3.RedrawTool()

            LoadFitDefaultsRecord(giGarmentType)
            LoadDesignDefaultsRecord(giGarmentType)
            LoadShellDefaultsRecord()
            LoadStyleRecord()
            LoadDrawingSymbolFiles()

            chkStyleActive.Checked = udtStyle.StyleActive

            ' The view names come from LoadStyleRecord. An empty name or a missing file leaves the
            ' picture box blank without an error.
            If udtStyle.FrontView <> "" Then
                If File.Exists(sImagePath & udtStyle.FrontView) Then
                    picFront.Load(IO.Path.GetFullPath(sImagePath & udtStyle.FrontView))
                End If
            End If

            If udtStyle.BackView <> "" Then
                If File.Exists(sImagePath & udtStyle.BackView) Then
                    picBack.Load(IO.Path.GetFullPath(sImagePath & udtStyle.BackView))
                End If
            End If

            If udtStyle.SideView <> "" Then
                If File.Exists(sImagePath & udtStyle.SideView) Then
                    picSide.Load(IO.Path.GetFullPath(sImagePath & udtStyle.SideView))
                End If
            End If

            ' Generate the HTML file name with the selected settings
            ' Enable Accessories button
            If giGarmentType = GarmentTypes.Accessories Then
                EnableAccessoriesForSummary()
                AccesoriesDesignSettingsHTML()
            Else
                HTMLDesignSettings()
            End If

            ' Navigate the WebBrowser control to the generated HTML file
            If File.Exists(sHTMLSummary) Then
                webOpenSummary.Navigate(sHTMLSummary)
            End If

            If udtStyle.Notes <> "" Then
                txtNotes.Text = udtStyle.Notes
            End If

            If udtStyle.Description <> "" Then
                txtStyleDescription.Text = udtStyle.Description
            End If

            ' The combo is emptied again right before it is refilled, so FillLayoutsCombo always
            ' starts from an empty list.
            udtLayout.LayoutName = ""
            cmbLayouts.Text = ""
            cmbLayouts.Properties.Items.Clear()

            If udtStyle.LayoutSaved Then
                FillLayoutsCombo()
                'Select most recent layout
                cmbLayouts.SelectedIndex = 0
                YardageHTML()
                If File.Exists(sHTMLYardageSummary) Then
                    webYardage.Navigate(sHTMLYardageSummary)
                End If
            Else
                webYardage.Navigate("about:blank")
            End If

            ' btnPrint, btnPE and btnYC are not enabled here. The load path enables them
            ' separately.
            btnOpen.Enabled = True
            btnUpdate.Enabled = True
            btnDelete.Enabled = True
            btnReport.Enabled = True
            btnEmail.Enabled = True
            Me.Cursor = Cursors.Default

        Catch exc As Exception
            Me.Cursor = Cursors.Default
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        End Try
    End Sub
    Private Sub btnOpen_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        If udtStyle.StyleName = "" Then
            sMsg = "Please select a style to open."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        gbLoadStyle = True
        gbHideForm = False
        gbOpenStyle = False
        gbOpenFromDesigner = True
        'Close the form
        Me.Dispose()
        UpdateSettings()
        OpenPatterns()
        gbOpenFromDesigner = False
        ResetStyleName(False)
    End Sub
    Private Sub btnDelete_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        Dim sDir As String = ""
        Dim sDir2 As String = ""
        Dim sFile As String = ""
        Try
            If udtStyle.StyleName <> "" Then
                sMsg = "All pattern files, summaries, and images associated with this style will be deleted.  This command CANNOT be undone. Delete style: " & udtStyle.StyleName & "?"
                iResponse = CustomBox(sMsg, 2)
                'Yes button
                If iResponse = 2 Then
                    'Unload the appropriate images
                    picFront.Image = Nothing
                    picSide.Image = Nothing
                    picBack.Image = Nothing
                    picSwatch.Image = Nothing

                    CAD2.ClearDrawing()
                    CAD3.ClearDrawing()

                    'Delete bitmaps that are only seen in catalog
                    sDir = GetGarmentTypeForPatterns(giGarmentType) & "\"
                    sDir2 = GetGarmentTypeForSummaries(giGarmentType) & "\"
                    'Delete Pattern file if it exists
                    If File.Exists(sDir & udtStyle.StyleName & ".las") Then
                        ' The .las, .rtf, .docx and .pdf files are killed without a FileInUse
                        ' check. If one of them is locked, Kill throws and the catch ends the
                        ' method, so later files and the database record are left as they were.
                        Kill(sDir & udtStyle.StyleName & ".las")
                    End If
                    'Set up file path with file name
                    sFile = sDir & "\Images\" & udtStyle.StyleName & "_FrontView.las"
                    'Delete file if it exists
                    If File.Exists(sFile) Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir & "\Images\" & udtStyle.StyleName & "_BackView.las"
                    'Delete file if it exists
                    If File.Exists(sFile) Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = gsSystemPath & "\Layouts\Photos\" & udtLayout.Swatch
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\Photos\" & udtStyle.StyleName & "_FrontView.png"
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\Photos\" & udtStyle.StyleName & "_BackView.png"
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\Photos\" & udtStyle.StyleName & "_SideView.png"
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\" & udtStyle.StyleName & ".rtf"
                    'Delete file if it exists
                    If File.Exists(sFile) Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\" & udtStyle.StyleName & ".docx"
                    'Delete file if it exists
                    If File.Exists(sFile) Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\" & udtStyle.StyleName & ".pdf"
                    'Delete file if it exists
                    If File.Exists(sFile) Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\Images\" & udtStyle.StyleName & "_Front.png"
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If
                    'Set up file path with file name
                    sFile = sDir2 & "\Images\" & udtStyle.StyleName & "_Back.png"
                    'Delete file if it exists
                    If File.Exists(sFile) And FileInUse(sFile) = False Then
                        Kill(sFile)
                    End If

                    'Clear Browser Controls
                    webOpenSummary.Navigate("about:blank")
                    webGuideSheet.Navigate("about:blank")

                    'Check if there's an entry in the Styles_er ini file's SELastSavedFile variable
                    'If so, remove the file reference
                    Dim sFileName As String = GetSELastSavedFile()
                    If sFileName = udtStyle.StyleName Then
                        UpdateSELastSavedFile("")
                    End If

                    'Delete style database record
                    DeleteStyleRecord()
                    LoadOpenStylesNavBar()
                    'Reset screen
                    ResetStyleName(True)
                    'Clear textboxes
                    txtFabrics.Text = ""
                    txtStyleDescription.Text = ""
                    txtNotes.Text = ""
                    udtStyle.Notes = ""
                    udtStyle.FrontView = ""
                    udtStyle.SideView = ""
                    udtStyle.BackView = ""
                    udtLayout.Swatch = ""
                    udtLayout.FabricDesc = ""

                    'Redirect the catalog Browser control to the appropriate HTML save path
                    GenerateCatalogHTML()
                    If File.Exists(sHTMLCatalog) Then
                        webCatalog.Navigate(sHTMLCatalog)
                    End If

                    ' With no style selected after a delete, the view returns to the catalog tab
                    ' and the style buttons are disabled.
                    tabAll.SelectedTabPage = tabAll.TabPages(0)
                    btnOpen.Enabled = False
                    btnUpdate.Enabled = False
                    btnDelete.Enabled = False
                    btnPrint.Enabled = False
                    btnReport.Enabled = False
                    btnEmail.Enabled = False
                    btnPE.Enabled = False
                    btnYC.Enabled = False
                End If
            End If
        Catch exc As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        End Try
    End Sub
    Private Sub btnHelp_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub
    Private Sub tsDone_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.ItemClick, btnDone.ItemClick
        Dim bReturnToStyle As Boolean
        gbOpenStyle = False
        gbHideForm = False
        'Specific flag for Sewing instructions only
        'If calling screen appears active, the use it
        'Otherwise force the return form to the Welcome screen
        bReturnToStyle = GetPreviousStyleScreenFlag()
        ' The garment type saved in giTempGarmentType when the form loaded is restored before
        ' building the return form name.
        If bReturnToStyle Then
            'If accessories, insure the garment type is the original stored
            giGarmentType = giTempGarmentType
            gsFormFlag = GetFormNameForCreateStyle()
        Else
            If gsFormFlag = "" Or gsFormFlag = Name Then
                gsFormFlag = "frmWelcome"
            End If
        End If
        ' The next form is shown before this one is disposed.
        ShowForm(gsFormFlag)
        Me.Dispose()
    End Sub
    Private Sub tsPE_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPE.ItemClick
        Const bRetail As Boolean = True
        Try
            'Global variable used to pass the file to PE via Styles_er.ini file
            udtGlobal.OpenPE = True
            udtGlobal.OpenYC = False
            udtGlobal.LastSavePath = gsSystemPath & "\Patterns\" & GetGarmentTypeForSave(giGarmentType) & "\"

            ' Case bRetail is Case True. In demo mode the demo style is passed and the
            ' already-running check is skipped.
            Select Case gbRetailMode
                Case False
                    udtGlobal.OpenStyleName = "PEDemo_Blouse"
                Case bRetail
                    udtGlobal.OpenStyleName = udtStyle.StyleName
                    ' The running check matches by process name. If the editor is already open,
                    ' nothing is written and nothing is started.
                    If CheckIfRunning("PatternEditor70") = True Then
                        sMsg = "The Pattern Editor is already open.  Close the Pattern Editor before trying to open this file."
                        CustomBox(sMsg, 1)
                        Exit Sub
                    End If
            End Select

            ' Settings are written before the process starts so the editor can read them on
            ' start-up. If the exe is missing, the settings are still written and no message is
            ' shown.
            UpdateSettings()
            UpdateConfigSettings()

            'If the designer is running in retail mode, load the pattern file.
            'Otherwise, load the demo style created in Utilities\DemoPatterns.
            If File.Exists(gsSystemPath & "\PatternEditor70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\PatternEditor70.exe"))
            End If
        Catch exc As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        End Try
    End Sub
    Private Sub tsYC_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYC.ItemClick
        Const bRetail As Boolean = True

        Try
            'Global variable used to pass the file to PE via Orders_er.ini file
            udtGlobal.OpenPE = False
            udtGlobal.OpenYC = True
            udtGlobal.LastSavePath = gsSystemPath & "\Patterns\" & GetGarmentTypeForSave(giGarmentType) & "\"

            ' Same flow as tsPE_ItemClick, but for the Yardage Calculator and its demo style.
            Select Case gbRetailMode
                Case False
                    udtGlobal.OpenStyleName = "YCDemoBlouse"
                Case bRetail
                    udtGlobal.OpenStyleName = udtStyle.StyleName
                    If CheckIfRunning("Yardage70") = True Then
                        sMsg = "The Yardage Calculator is already open.  Close the Yardage Calculator before trying to open this layout."
                        CustomBox(sMsg, 1)
                        Exit Sub
                    End If
            End Select

            ' Settings are written before Yardage70.exe starts. If the exe is missing, nothing is
            ' launched and the user is not told.
            UpdateSettings()
            UpdateConfigSettings()

            'If the designer is running in retail mode, load the pattern file.
            'Otherwise, load the demo style created in Utilities\DemoPatterns.
            If File.Exists(gsSystemPath & "\Yardage70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\Yardage70.exe"))
            End If
        Catch exc As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        End Try
    End Sub
    Private Sub btnEmail_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmail.ItemClick
        gsSendFlag = "frmSummary"
        ' The email form is shown modally, so this screen waits until it closes.
        frmEmail.ShowDialog()
    End Sub

End Class
