' Drives the catalog form's tab switching, its photo and swatch buttons, the style update command
' and the garment navigation bar. A tab change records the tab's name in sTabSelected, sets which
' toolbar commands are enabled, and regenerates and shows HTML pages (catalog, guide sheet,
' yardage summary) in the browser controls. Choosing a style, from the nav bar or through
' GetOpenStyleName, loads its record and then selects the Summary tab, so the tab handler sets the
' button states. The handlers share form-wide state: udtStyle and udtLayout for the current style
' and layout, giGarmentType, gbRetailMode, gbOpenWithStyle, and the bIsLoading and bDoNotExpand
' flags that stop event handlers from reacting to programmatic changes.
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports System.ComponentModel
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ApplicationServices
Imports DevExpress.XtraTab
Imports System.Drawing.Imaging
Imports System.Reflection

Partial Public Class frmCatalog
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Branches are picked by the page's position in tabAll.TabPages, so reordering the tab pages
    ''' changes which branch runs. When no style name is set, the per-tab branches leave every
    ''' button in the state it already had.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Dim strPhotoFiles As String
        strPhotoFiles = ""
        Try
            ' The Catalog tab shows many styles rather than one, so every style-specific command
            ' is turned off. The catalog HTML is rebuilt only while gbOpenWithStyle is set.
            If e.Page Is tabAll.TabPages(0) Then
                sTabSelected = "Catalog"
                If gbOpenWithStyle Then
                    GenerateCatalogHTML()
                    If File.Exists(sHTMLCatalog) Then
                        webCatalog.Navigate(sHTMLCatalog)
                    End If
                End If
                btnOpen.Enabled = False
                btnUpdate.Enabled = False
                btnDelete.Enabled = False
                btnPrint.Enabled = False
                btnPrintGuideSheet.Enabled = False
                btnPrintYardage.Enabled = False
                btnReport.Enabled = False
                btnEmail.Enabled = False
                btnPE.Enabled = False
                btnYC.Enabled = False
            ElseIf e.Page Is tabAll.TabPages(1) Then
                sTabSelected = "Summary"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = True
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If
                ' Printing from the Summary tab is offered only in retail mode, and only after the
                ' common block above has reset btnPrint to False.
                If udtStyle.StyleName <> "" And gbRetailMode Then
                    btnPrint.Enabled = True
                End If
            ElseIf e.Page Is tabAll.TabPages(2) Then
                sTabSelected = "Guide Sheet"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = True
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If

                If udtStyle.StyleName <> "" Then
                    If gbRetailMode Then
                        ' Both sizes start at zero before being handed to SaveBitmap.
                        Dim iTempWidth As Long = 0
                        Dim iTempLength As Long = 0

                        Dim sDir As String = udtImagePath.Temp
                        ' Pending window messages are processed before the two CAD views are
                        ' captured to temp images.
                        Application.DoEvents()
                        strPhotoFiles = sDir + "Temp_Front.png"
                        ' If FileInUse reports the temp image as in use, the capture is skipped
                        ' and whatever image is already at that path stays.
                        If FileInUse(strPhotoFiles) = False Then
                            CAD2.SaveBitmap(strPhotoFiles, iTempWidth, iTempLength)
                        End If
                        ' For Panties only the front view is written; every other garment type
                        ' also gets a back view from CAD3.
                        If giGarmentType <> ModelType.Panties Then
                            strPhotoFiles = sDir + "Temp_Back.png"
                            If FileInUse(strPhotoFiles) = False Then
                                CAD3.SaveBitmap(strPhotoFiles, iTempWidth, iTempLength)
                            End If
                        End If
                    End If

                    ' The guide sheet is generated after the temp images are written.
                    ' bGuideSheetLoaded is set even when the generated file is not found.
                    GenerateGuideSheetHTML()

                    If File.Exists(sHTMLGuideSheet) Then
                        webGuideSheet.Navigate(sHTMLGuideSheet)
                    End If
                    bGuideSheetLoaded = True
                End If
                If udtStyle.StyleName <> "" And gbRetailMode Then
                    btnPrintGuideSheet.Enabled = True
                End If
            ElseIf e.Page Is tabAll.TabPages(3) Then
                sTabSelected = "Photos"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = True
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If
            ElseIf e.Page Is tabAll.TabPages(4) Then
                sTabSelected = "Notes"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = True
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If
            ElseIf e.Page Is tabAll.TabPages(5) Then
                sTabSelected = "Yardage"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = False
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If
                ' In retail mode the saved layout for the style is shown. Otherwise a fixed sample
                ' layout is loaded by name.
                If gbRetailMode Then
                    ' The swatch controls are usable only when the style has a saved layout.
                    If udtStyle.LayoutSaved Then
                        If gbOpenWithStyle Then
                            LoadExistingLayout()
                        End If
                        ' Zoom-to-fit is requested with a delay of 100 rather than called
                        ' directly.
                        CADLayout.DelayZoomAllTool(100)
                        btnOpenSwatch.Enabled = True
                        txtFabrics.Enabled = True
                        btnClearSwatch.Enabled = True
                    Else
                        btnOpenSwatch.Enabled = False
                        txtFabrics.Enabled = False
                        btnClearSwatch.Enabled = False
                    End If
                Else
                    ' Non-retail mode always shows the same sample layout, whatever style is
                    ' selected.
                    udtLayout.LayoutName = "Cabana_Skirt_45"
                    Dim sPath As String = gsSystemPath & "\Layouts\"
                    Dim sLayoutFile As String = sPath & udtLayout.LayoutName & ".lyt"
                    LoadLayoutsRecord()
                    ' Width, length and selvages are scaled by udtGlobal.dUnits. The yards label
                    ' skips dUnits and divides FLength by 36, which treats FLength as inches: an
                    ' FLength of 90 shows 2.5.
                    lblWidth.Text = CDbl(udtLayout.FWidth * udtGlobal.dUnits).ToString
                    lblLength.Text = CDbl(udtLayout.FLength * udtGlobal.dUnits).ToString
                    lblLengthYds.Text = Math.Round(udtLayout.FLength / 36, 2).ToString
                    lblTop.Text = CDbl(udtLayout.TopSelvage * udtGlobal.dUnits).ToString
                    lblBottom.Text = CDbl(udtLayout.BottomSelvage * udtGlobal.dUnits).ToString
                    lblSpreadType.Text = "Spread Type: " & udtLayout.sSpread

                    ' The .lyt file is drawn only if it exists, while the label values come from
                    ' the record loaded just above. The result of LoadLAS is kept in bReturnVal
                    ' and is not checked here.
                    If File.Exists(sLayoutFile) Then
                        bReturnVal = CADLayout.LoadLAS(sLayoutFile)
                        CADLayout.DelayZoomAllTool(100)
                    End If
                End If
            ElseIf e.Page Is tabAll.TabPages(6) Then
                sTabSelected = "Yardage Summary"
                If udtStyle.StyleName <> "" Then
                    btnOpen.Enabled = True
                    btnUpdate.Enabled = False
                    btnDelete.Enabled = True
                    btnPrint.Enabled = False
                    btnPrintGuideSheet.Enabled = False
                    btnPrintYardage.Enabled = False
                    btnReport.Enabled = True
                    btnEmail.Enabled = True
                    btnPE.Enabled = True
                    btnYC.Enabled = True
                End If
                ' Outside retail mode sHTMLYardageSummary is overwritten with the fixed sample
                ' summary page.
                If gbRetailMode = False Then
                    sHTMLYardageSummary = gsSystemPath & "\Contents\HTML\SampleYCSummary.htm"
                    If File.Exists(sHTMLYardageSummary) Then
                        webYardage.Navigate(sHTMLYardageSummary)
                    End If
                Else
                    ' In retail mode the yardage HTML is built only for a style with a saved
                    ' layout. Otherwise the browser keeps its previous page.
                    If udtStyle.LayoutSaved Then
                        YardageHTML()
                        If File.Exists(sHTMLYardageSummary) Then
                            webYardage.Navigate(sHTMLYardageSummary)
                        End If
                    End If
                    If udtStyle.StyleName <> "" And udtStyle.LayoutSaved And gbRetailMode Then
                        btnPrintYardage.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            ' Every failure in the handler is passed to GeneralError along with this method's
            ' name.
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the edited style after the user confirms: it writes missing view images, updates the
    ''' style and layout records, refreshes the nav bar and reloads the summary page.
    ''' </summary>
    Private Sub btnUpdate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.ItemClick
        Dim sFile As String = ""
        ' Rendered images go to an Images folder under the garment type's Summaries folder, next
        ' to the Photos folder used by the photo handlers.
        Dim strPath As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Images\"
        Dim iWidth As Long = 0
        Dim iLength As Long = 0
        ' The style name is captured at entry and restored at the end.
        Dim sName As String = udtStyle.StyleName
        Try
            ' The active flag is copied from the checkbox before confirmation, so udtStyle keeps
            ' it even if the user cancels.
            udtStyle.StyleActive = chkStyleActive.Checked
            sMsg = "Update " & udtStyle.StyleName & "?"
            iResponse = CustomBox(sMsg, 2)
            ' A response of 2 from the two-button CustomBox is treated as confirmation.
            If iResponse = 2 Then
                udtStyle.Notes = txtNotes.Text
                udtStyle.Description = txtStyleDescription.Text
                sFile = strPath & udtStyle.StyleName & "_Front.png"

                ' A view image is written only when none exists yet, so an existing front or back
                ' image is never overwritten here.
                If Not File.Exists(sFile) And FileInUse(sFile) = False Then
                    CAD2.SaveBitmap(sFile, iWidth, iLength)
                End If
                If giGarmentType <> ModelType.Panties Then
                    sFile = strPath & udtStyle.StyleName & "_Back.png"
                    If Not File.Exists(sFile) And FileInUse(sFile) = False Then
                        CAD3.SaveBitmap(sFile, iWidth, iLength)
                    End If
                End If

                ' The style record is written before the nav bar reloads, so the list reflects the
                ' saved values.
                UpdateStyleRecord()
                LoadOpenStylesNavBar()

                ' The layout is named from the combo box and is updated if a record by that name
                ' exists, or inserted if not.
                If udtStyle.LayoutSaved Then
                    udtLayout.LayoutName = cmbLayouts.Text
                    Dim bLayoutExists As Boolean = CheckForLayoutRecord()
                    If bLayoutExists Then
                        UpdateLayoutRecord()
                    Else
                        SaveLayoutRecord()
                    End If
                End If

                HTMLDesignSettings()
                If File.Exists(sHTMLSummary) Then
                    webOpenSummary.Navigate(sHTMLSummary)
                End If
                sMsg = "This style has been updated."
                iResponse = CustomBox(sMsg, 1)
                ' Puts back the name captured at entry, replacing whatever the calls above left in
                ' udtStyle.StyleName.
                udtStyle.StyleName = sName
            End If
        Catch ex As Exception
            ' The cursor is reset both here and in Finally, so it returns to default on every
            ' path.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub btnZoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZoomAll.Click
        CADLayout.ZoomAllTool()
    End Sub

    Private Sub btnZoomWin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZoomWin.Click
        CADLayout.ZoomWindowTool()
    End Sub

    ''' <summary>
    ''' Hands the current summary page to the report form: with no style selected the user is told
    ''' to pick one and nothing happens.
    ''' </summary>
    Private Sub btnReport_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.ItemClick
        If udtStyle.StyleName = "" Then
            sMsg = "Please select a style summary to edit."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        Application.DoEvents()
        ' This form is disposed first. The report's inputs then travel through globals: the
        ' summary HTML path as the report and the style name as its footer.
        Me.Dispose()
        gsReportName = sHTMLSummary
        gsFooter = udtStyle.StyleName
        gsFormFlag = "frmReport"
        ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' Each button's Tag selects the slot: 1 front, 2 back, 3 side, 4 layout swatch. A Tag that
    ''' cannot convert to Integer raises an error, which goes to GeneralError.
    ''' </summary>
    Private Sub btnOpenPhoto_Click(sender As Object, e As EventArgs) Handles btnOpen0.Click,
    btnOpen1.Click, btnOpen2.Click, btnOpenSwatch.Click
        Dim sBitMapToOpen As String = ""
        Dim sNewBitMapName As String = ""
        Dim sOldBitMap As String = ""
        Dim sNewFile As String = ""
        Dim sPath As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        Dim sExtension As String = ""
        Try
            Dim iIndex As Integer = CType(DirectCast(sender, SimpleButton).Tag, Integer)
            CD1.DefaultExt = ".bmp"
            ' The dialog opens on Bitmap first and can also pick PNG or JPG/JPEG files.
            CD1.Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
            CD1.AddExtension = True
            CD1.FileName = ""

            If CD1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sBitMapToOpen = CD1.FileName
                ' Whatever the chosen file type, the stored name always ends in .png. For example,
                ' style A1 in slot 2 becomes A1_BackView.png.
                sExtension = ".png"
                If sBitMapToOpen <> "" Then
                    Select Case iIndex
                        Case 1
                            sOldBitMap = udtStyle.StyleName & "_FrontView" & sExtension
                            udtStyle.FrontView = sOldBitMap
                        Case 2
                            sOldBitMap = udtStyle.StyleName & "_BackView" & sExtension
                            udtStyle.BackView = sOldBitMap
                        Case 3
                            sOldBitMap = udtStyle.StyleName & "_SideView" & sExtension
                            udtStyle.SideView = sOldBitMap
                        ' A swatch belongs to the layout named in the combo box, not to the style.
                        ' It is stored under Layouts\Images, and the layout save button is enabled
                        ' because the layout record now differs.
                        Case 4
                            sPath = gsSystemPath & "\Layouts\Images\"
                            udtLayout.LayoutName = cmbLayouts.Text
                            sOldBitMap = udtLayout.LayoutName & "_Swatch" & sExtension
                            udtLayout.Swatch = sOldBitMap
                            btnSaveLayout.Enabled = True
                    End Select

                    ' OpenPhoto receives the slot, the target folder, the stored name and the
                    ' chosen source file. The slot's gbUpdateStylePhoto flag is then set and the
                    ' summary page regenerated. A slot outside 1–4 passes an empty stored name.
                    OpenPhoto(iIndex, sPath, sOldBitMap, sBitMapToOpen)
                    gbUpdateStylePhoto(iIndex) = True
                    HTMLDesignSettings()
                    If File.Exists(sHTMLSummary) Then
                        webOpenSummary.Navigate(sHTMLSummary)
                    End If
                End If
            End If
        Catch ex As Exception
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the slot's photo file right away once confirmed, rather than waiting for Update. It
    ''' then empties the stored name and the preview.
    ''' </summary>
    Private Sub btnClearPhoto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear0.Click,
        btnClear1.Click, btnClear2.Click, btnClearSwatch.Click
        Dim sPath As String = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        Try
            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                Dim iIndex As Integer = CType(DirectCast(sender, SimpleButton).Tag, Integer)
                Select Case iIndex
                    ' For slots 1–3 the matching picPhoto entry is cleared as well as the named
                    ' picture box. The swatch slot has no picPhoto entry.
                    Case 1 'picFront
                        picFront.Image = Nothing
                        If File.Exists(sPath & udtStyle.FrontView) Then
                            File.Delete(sPath & udtStyle.FrontView)
                        End If
                        udtStyle.FrontView = ""
                        picPhoto(1).Image = Nothing
                    Case 2 'picBack
                        picBack.Image = Nothing
                        If File.Exists(sPath & udtStyle.BackView) Then
                            File.Delete(sPath & udtStyle.BackView)
                        End If
                        udtStyle.BackView = ""
                        picPhoto(2).Image = Nothing
                    Case 3 'picSide 
                        picSide.Image = Nothing
                        If File.Exists(sPath & udtStyle.SideView) Then
                            File.Delete(sPath & udtStyle.SideView)
                        End If
                        udtStyle.SideView = ""
                        picPhoto(3).Image = Nothing
                    ' The swatch file is looked up in Layouts\Images under the layout's swatch
                    ' name, and the layout save button is enabled so the empty swatch can be
                    ' saved.
                    Case 4 'picSwatch
                        picSwatch.Image = Nothing
                        sPath = gsSystemPath & "\Layouts\Images\"
                        If File.Exists(sPath & udtLayout.Swatch) Then
                            File.Delete(sPath & udtLayout.Swatch)
                        End If
                        udtLayout.Swatch = ""
                        btnSaveLayout.Enabled = True
                End Select
                ' The slot is flagged as changed, the same as after opening a photo.
                gbUpdateStylePhoto(iIndex) = True
            End If
        Catch ex As Exception
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a resize both garment views are re-fitted, with a delay of 100.
    ''' </summary>
    Private Sub frmOpenStyle_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        CAD2.DelayZoomAllTool(100)
        CAD3.DelayZoomAllTool(100)
    End Sub
    ''' <summary>
    ''' Selects a style from outside the nav bar: it stores the garment type and name, loads the
    ''' record and switches to the Summary tab. An empty name changes only those two globals.
    ''' </summary>
    Public Sub GetOpenStyleName(ByVal sStyleName As String, ByVal iGarmentType As Integer)
        giGarmentType = iGarmentType
        udtStyle.StyleName = sStyleName
        If udtStyle.StyleName <> "" Then
            sGarmentType = GetGarmentTypeForSave(iGarmentType)
            udtDefault.GarmentType = giGarmentType
            If udtStyle.StyleName <> "" Then
                btnOpen.Enabled = True
                ViewSelectedStyleRecord()
                ' Selecting the tab runs the tab handler while gbOpenWithStyle still has its old
                ' value. The flag is cleared only afterwards, so later visits to the Catalog tab
                ' do not rebuild the catalog.
                tabAll.SelectedTabPage = tabAll.TabPages(1)
                gbOpenWithStyle = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The link's group Tag carries the garment type and the item Tag carries the style name.
    ''' Clicks made while the form is loading are ignored.
    ''' </summary>
    Private Sub navbarGarments_LinkClicked(ByVal sender As Object, ByVal e As NavBarLinkEventArgs) Handles navbarGarments.LinkClicked
        Try
            If bIsLoading = True Then Exit Sub
            giGarmentType = e.Link.Group.Tag
            udtStyle.StyleName = e.Link.Item.Tag
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If udtStyle.StyleName <> "" Then
                udtDefault.GarmentType = giGarmentType
                If udtStyle.StyleName <> "" Then
                    ' Unlike GetOpenStyleName, this path enables btnOpen1 rather than btnOpen,
                    ' then loads the record and moves to the Summary tab.
                    btnOpen1.Enabled = True
                    ViewSelectedStyleRecord()
                    tabAll.SelectedTabPage = tabAll.TabPages(1)
                    gbOpenWithStyle = False
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works out from the mouse position which nav bar group was clicked, sets the garment type
    ''' from that group's caption and rebuilds the catalog page. Only a click on a group caption
    ''' also applies the expand setting.
    ''' </summary>
    Private Sub navbarGarments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles navbarGarments.Click
        Try
            Dim e1 As NavBarHitInfo

            ' Retrieves the left-click location within the NavBarControl  
            Dim p As Point = navbarGarments.PointToClient(Control.MousePosition)

            ' Gets the NavBarElement associated with the left-click location  
            e1 = Me.navbarGarments.CalcHitInfo(p)

            ' If the click is not inside a group, reading the caption throws. The exception is
            ' passed to GeneralErrorNoDialog instead of GeneralError.
            Dim sNav As String = e1.Group.Caption
            giGarmentType = GetGarmentTypeForWildStyles(sNav)

            If e1.HitTest = NavBarHitTest.GroupCaption Then
                ExpandNavBar()
                GenerateCatalogHTML()
                If File.Exists(gsSystemPath & "\Contents\HTML\catalog.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\catalog.htm")
                End If
            Else
                GenerateCatalogHTML()
                If File.Exists(gsSystemPath & "\Contents\HTML\catalog.htm") Then
                    webCatalog.Navigate(gsSystemPath & "\Contents\HTML\catalog.htm")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Unchecking chkExpand runs its CheckedChanged handler, which stores OpenExpand as
            ' False and calls ExpandNavBar. With bDoNotExpand set, ExpandNavBar returns at once,
            ' so the groups keep their current state and only the setting changes.
            If sNav <> "" Then
                If chkExpand.Checked Then
                    bDoNotExpand = True
                    chkExpand.Checked = False
                    bDoNotExpand = False
                End If
            End If
        Catch ex As Exception
            Dim strProcName As String
            strProcName = MethodBase.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the expand preference in udtGlobal and applies it, unless the form is still loading.
    ''' </summary>
    Private Sub chkExpand_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = True Then Exit Sub
        udtGlobal.OpenExpand = chkExpand.Checked
        ExpandNavBar()
    End Sub

    ''' <summary>
    ''' Reloads the nav bar with the new filter and clears the selected style. It then sets
    ''' giGarmentType to 0 before rebuilding the catalog, keeping the old value in
    ''' giTempGarmentType.
    ''' </summary>
    Private Sub chkShowAllStyles_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllStyles.CheckedChanged
        If bIsLoading = True Then Exit Sub
        udtGlobal.ShowAllStyles = chkShowAllStyles.Checked
        LoadOpenStylesNavBar()
        ResetStyleName(True)
        giTempGarmentType = giGarmentType
        giGarmentType = 0
        GenerateCatalogHTML()
        If File.Exists(sHTMLCatalog) Then
            webCatalog.Navigate(sHTMLCatalog)
        End If
    End Sub

    ''' <summary>
    ''' Only updates the in-memory style. The flag is saved when Update is run.
    ''' </summary>
    Private Sub chkStyleActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkStyleActive.CheckedChanged
        If bIsLoading = True Then Exit Sub
        udtStyle.StyleActive = chkStyleActive.Checked
    End Sub
    ''' <summary>
    ''' Sets the expanded state of the seven garment groups from udtGlobal.OpenExpand. When
    ''' expanding while not opened with a style, it also resets the garment type to 0 and rebuilds
    ''' the catalog. Callers set bDoNotExpand to suppress the whole method.
    ''' </summary>
    Private Sub ExpandNavBar()
        If bDoNotExpand = True Then Exit Sub

        barSlopers.Expanded = udtGlobal.OpenExpand
        barBlouses.Expanded = udtGlobal.OpenExpand
        barDresses.Expanded = udtGlobal.OpenExpand
        barJumpsuits.Expanded = udtGlobal.OpenExpand
        barPants.Expanded = udtGlobal.OpenExpand
        barSkirts.Expanded = udtGlobal.OpenExpand
        barAccessory.Expanded = udtGlobal.OpenExpand
        If chkExpand.Checked And gbOpenWithStyle = False Then
            giGarmentType = 0
            GenerateCatalogHTML()
            If File.Exists(gsSystemPath & "\Contents\HTML\catalog.htm") Then
                webCatalog.Navigate(gsSystemPath & "\Contents\HTML\catalog.htm")
            End If
        End If
        bDoNotExpand = False
    End Sub

    ''' <summary>
    ''' Exports a preview image as PNG to Contents\Customers\SummaryPhotos, named after the style
    ''' and slot. Slot 4 uses the style name as well, unlike the open handler, which names swatches
    ''' after the layout.
    ''' </summary>
    Private Sub btnSavePhotos_Click(sender As Object, e As EventArgs) Handles btnSave1.Click, btnSave2.Click, btnSave3.Click
        Dim sPath As String = gsSystemPath & "\Contents\Customers\SummaryPhotos\"
        Dim sExt As String = ".png"
        Dim sFileName As String = ""

        Dim iIndex As Integer = CType(DirectCast(sender, SimpleButton).Tag, Integer)
        Select Case iIndex
            Case 1 'picFrontView
                sFileName = udtStyle.StyleName & "_FrontView" & sExt
                ' GetFullPath resolves the combined folder and file name to an absolute path
                ' before saving.
                picFront.Image.Save(IO.Path.GetFullPath(sPath & sFileName), ImageFormat.Png)
            Case 2 'picBackView
                sFileName = udtStyle.StyleName & "_BackView" & sExt
                picBack.Image.Save(IO.Path.GetFullPath(sPath & sFileName), ImageFormat.Png)
            Case 3 'picSideView
                sFileName = udtStyle.StyleName & "_SideView" & sExt
                picSide.Image.Save(IO.Path.GetFullPath(sPath & sFileName), ImageFormat.Png)
            Case 4 'picSwatch
                sFileName = udtStyle.StyleName & "_Swatch" & sExt
                picSwatch.Image.Save(IO.Path.GetFullPath(sPath & sFileName), ImageFormat.Png)
        End Select
        ' The confirmation message is shown for any Tag value, including one that matched no slot
        ' and saved nothing.
        sMsg = "Photos have been saved to \Contents\Customers\SummaryPhotos\"
        iResponse = CustomBox(sMsg, 1)

    End Sub

    ''' <summary>
    ''' Selecting another layout loads it at once, except while the form is loading its controls.
    ''' </summary>
    Private Sub cmbLayouts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLayouts.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        LoadExistingLayout()
    End Sub
End Class
