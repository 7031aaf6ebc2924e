''' <summary>
''' A Windows form for building a garment style in steps: on load it hands its three CAD controls to
''' globals, loads symbol files, the fit and design default records and the main style gallery, then
''' draws the starting style and patterns. Page-to-page movement is tracked in the shared array
''' giNavigation, indexed by giNavFlag. Next and Back move that index, clear the galleries with
''' RemoveGroups, and then call MoveNext or MovePrevious. Each gallery click is passed on as group
''' caption, tag and caption. Reset and a change of garment type both run ResetStyles, which repeats
''' most of the load sequence, while Draft disposes the form and hands off to pattern drafting.
''' </summary>
Public Class frmDesigner

    ''' <summary>
    ''' Starts True so chkSort_CheckedChanged ignores events raised while the form is being built;
    ''' the Finally block in Load clears it.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Each font is created once per form and shared by every gallery item caption it is applied
    ''' to.
    ''' </summary>
    Private ReadOnly fntCheckedCaption As New Font("Verdana", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Private ReadOnly fntUncheckedCaption As New Font("Verdana", 10.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    ''' <summary>
    ''' Computed from giGarmentType when the form instance is created, refreshed when the garment
    ''' type changes, and passed to SortOptions.
    ''' </summary>
    Private sGarmentType As String = GetGarmentTypeForDesigner(giGarmentType)

    Private Sub frmDesigner_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' When gbHideForm is set, the whole setup is skipped. The Finally block clears the
            ' flag, so the next load runs setup.
            If Not gbHideForm Then

                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                Me.Text = GetGarmentTypeForDesigner(giGarmentType) & " - Designer"
                ' Publishes this form's CAD controls through globals before the loading and
                ' drawing calls that follow.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3

                LoadDesignerControlArrays()
                LoadDrawingSymbolFiles()
                ResetStructures()
                LoadFitDefaultsRecord(udtDefault.GarmentType)
                LoadDesignDefaultsRecord(udtDefault.GarmentType)

                ' ReDim gives slots 0 to 40 and discards any earlier history, so navigation starts
                ' again at index 0 on the Style page.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                LoadMainStyles()
                SetDesignerGarmentOptions()

                UpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
                UpdateDesignerDrawings()

                ' Skirts and pants take their name from the lower style text; every other garment
                ' type uses the upper style text.
                Select Case giGarmentType
                    Case enumGarments.eSkirt, enumGarments.ePant
                        udtStyle.StyleName = udtStyleText.LStyle
                        ResetStyleName(False)

                    Case Else
                        udtStyle.StyleName = udtStyleText.UStyle
                        ResetStyleName(False)

                End Select

                ' Slot 0 ends up holding "Style", so going Back to index 0 returns to the style
                ' page.
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'Assigns component flag on Lower tab
                gbTorsoFile = False
                gbCollarFile = False
                gbSleeveFile = False
                gbPocketFile = False
                gbLowerFile = False

                giTempComponentFlag = giComponentFlag

                udtGlobal.ShowSloper = False

                'Show all patterns at startup of designer
                UpdateDesignerPatterns()

                'Hides CAD3 for Misc Garment type
                If giGarmentType = enumGarments.eSuit Then
                    ' Suits have no third drawing panel, and navigation is disabled in both
                    ' directions.
                    pnlCAD3.Visible = False
                    navBack.Enabled = False
                    navNext.Enabled = False
                End If

            End If

            ' Runs even when setup was skipped, so the form always opens on the first page.
            navFrame.SelectedPage = navPage1

            CAD1.Visible = Not gbReleaseMode

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Runs whether or not loading failed: it restores cursors, zooms all three drawings
            ' after a 50 delay, and clears the load-time flags.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False

        End Try

    End Sub

    Private Sub Gallery_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles galleryStyle.Gallery.ItemClick, galleryOptions1.Gallery.ItemClick, galleryOptions2.Gallery.ItemClick, galleryOptions3.Gallery.ItemClick

        Try

            Dim sGalleryGroup = e.Item.GalleryGroup.Caption
            ' The tag is converted implicitly. A tag that cannot become an Integer raises an
            ' exception, which is reported through GeneralError.
            Dim iTag As Integer = e.Item.Tag
            Dim sCaption = e.Item.Caption

            DesignerGalleryItemClick(sGalleryGroup, iTag, sCaption)

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick

        If Not navBack.Enabled Then navBack.Enabled = True

        ' The galleries are emptied before MoveNext so the next page's groups don't pile up on the
        ' current ones.
        giNavFlag = giNavFlag + 1

        RemoveGroups()

        MoveNext()

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick

        If Not navNext.Enabled Then navNext.Enabled = True

        ' The index never goes below 0. For example, from index 2 it drops to 1 and gsPreviousNav
        ' takes giNavigation(1) before MovePrevious runs.
        If giNavFlag <> 0 Then giNavFlag = giNavFlag - 1

        gsPreviousNav = giNavigation(giNavFlag)

        RemoveGroups()

        MovePrevious()

        If giNavFlag = 0 Then navBack.Enabled = False

    End Sub

    ''' <summary>
    ''' For each option gallery with 2 to 4 groups, groups are removed from the highest index down
    ''' to 1, so earlier indices stay valid and group 0 is kept. The style gallery loses only its
    ''' first group.
    ''' </summary>
    Private Sub RemoveGroups()

        Dim i As Integer = 0

        i = galleryStyle.Gallery.Groups.Count

        If i > 0 Then galleryStyle.Gallery.Groups.RemoveAt(0)

        'Option Gallery 1 goes to '4'
        i = galleryOptions1.Gallery.Groups.Count

        ' For example, with 3 groups this removes index 2 and then index 1, leaving only group 0.
        If i = 2 Then
            galleryOptions1.Gallery.Groups.RemoveAt(1)

        ElseIf i = 3 Then
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)

        ElseIf i = 4 Then
            galleryOptions1.Gallery.Groups.RemoveAt(3)
            galleryOptions1.Gallery.Groups.RemoveAt(2)
            galleryOptions1.Gallery.Groups.RemoveAt(1)

        End If

        ' i still holds the count from before removal, so this fires only when the gallery started
        ' with exactly one group. Galleries that started with 2 to 4 keep group 0, and counts
        ' above 4 are left untouched.
        If i = 1 Then galleryOptions1.Gallery.Groups.RemoveAt(0)

        'Option Gallery 2 goes to '4'
        i = galleryOptions2.Gallery.Groups.Count

        If i = 2 Then
            galleryOptions2.Gallery.Groups.RemoveAt(1)

        ElseIf i = 3 Then
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)

        ElseIf i = 4 Then
            galleryOptions2.Gallery.Groups.RemoveAt(3)
            galleryOptions2.Gallery.Groups.RemoveAt(2)
            galleryOptions2.Gallery.Groups.RemoveAt(1)

        End If

        If i = 1 Then galleryOptions2.Gallery.Groups.RemoveAt(0)

        'Option Gallery 3 goes to '4'
        i = galleryOptions3.Gallery.Groups.Count

        If i = 2 Then
            galleryOptions3.Gallery.Groups.RemoveAt(1)

        ElseIf i = 3 Then
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)

        ElseIf i = 4 Then
            galleryOptions3.Gallery.Groups.RemoveAt(3)
            galleryOptions3.Gallery.Groups.RemoveAt(2)
            galleryOptions3.Gallery.Groups.RemoveAt(1)

        End If

        If i = 1 Then galleryOptions3.Gallery.Groups.RemoveAt(0)

    End Sub

    Private Sub chkSort_CheckedChanged(sender As Object, e As EventArgs) Handles chkSort.ItemClick

        If bIsLoading Then Exit Sub

        ' On the Style page, the main style group is dropped and reloaded in the new order. On any
        ' other page, the option galleries are cleared and refilled by SortOptions for the current
        ' garment type.
        gbSortAlphabet = chkSort.Checked

        Select Case gsCurrentNav
            Case "Style"
                galleryStyle.Gallery.Groups.RemoveAt(0)
                LoadMainStyles()

            Case Else
                RemoveGroups()
                SortOptions(sGarmentType)

        End Select

    End Sub

    Private Sub Gallery_ItemCheckedChanged(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemEventArgs) Handles galleryStyle.Gallery.ItemCheckedChanged

        Dim items As List(Of DevExpress.XtraBars.Ribbon.GalleryItem) = e.Gallery.GetCheckedItems()

        ' Checked items get white bold captions and unchecked items black regular ones. All three
        ' appearance states are set so the look doesn't change on hover or press.
        If items.Contains(e.Item) Then

            e.Item.AppearanceCaption.Normal.ForeColor = Color.White
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.White
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.White

            e.Item.AppearanceCaption.Normal.Font = fntCheckedCaption
            e.Item.AppearanceCaption.Pressed.Font = fntCheckedCaption
            e.Item.AppearanceCaption.Hovered.Font = fntCheckedCaption

        Else

            e.Item.AppearanceCaption.Normal.ForeColor = Color.Black
            e.Item.AppearanceCaption.Pressed.ForeColor = Color.Black
            e.Item.AppearanceCaption.Hovered.ForeColor = Color.Black

            e.Item.AppearanceCaption.Normal.Font = fntUncheckedCaption
            e.Item.AppearanceCaption.Pressed.Font = fntUncheckedCaption
            e.Item.AppearanceCaption.Hovered.Font = fntUncheckedCaption

        End If

    End Sub

    Private Sub btnDraft_Click(sender As Object, e As EventArgs) Handles btnDraft.ItemClick

        Try

            ' The form is disposed first. The flags below then tell the drafting code that the
            ' style comes from the designer.
            Dispose()

            gbLoadStyle = True
            gbHideForm = False
            gbOpenStyle = False
            gbOpenFromDesigner = True

            udtGlobal.InterfaceStyle = enumInterface.eDesigner

            gsFormFlag = GetFormNameForCreateStyle()

            DraftPatterns()

            UpdateSettings()

            ' Cleared only after drafting and settings updates finish. If either throws, control
            ' goes to the handler with the flag still True.
            gbOpenFromDesigner = False

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try

    End Sub

    Private Sub btnPatternPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.ItemClick

        frmPatternPreview.ShowDialog()
        ' Reloads the control arrays after the modal preview closes.
        LoadDesignerControlArrays()

    End Sub

    ''' <summary>
    ''' Repeats the load sequence without reloading control arrays or patterns. It also sets Next on
    ''' and Back off, and clears and zooms CAD1.
    ''' </summary>
    Private Sub ResetStyles()

        Try

            frmMain.Cursor = Cursors.WaitCursor

            RemoveGroups()
            ' History is cleared here, then rebuilt with "Style" at index 0 near the end.
            gsPreviousNav = ""
            giNavFlag = 0

            navNext.Enabled = True
            navBack.Enabled = False

            LoadDrawingSymbolFiles()
            ResetStructures()

            LoadFitDefaultsRecord(udtDefault.GarmentType)
            LoadDesignDefaultsRecord(udtDefault.GarmentType)

            ReDim giNavigation(40)
            giNavFlag = 0
            gsCurrentNav = "Style"
            LoadMainStyles()

            SetDesignerGarmentOptions()

            UpdateDesignerStyle("Style", udtStyle.UStyle, udtStyleText.UStyle)
            UpdateDesignerDrawings()

            Select Case giGarmentType
                Case enumGarments.eSkirt, enumGarments.ePant
                    udtStyle.StyleName = udtStyleText.LStyle
                    ResetStyleName(False)

                Case Else
                    udtStyle.StyleName = udtStyleText.UStyle
                    ResetStyleName(False)

            End Select

            navFrame.SelectedPage = navPage1

            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

            CAD1.ClearDrawing()
            CAD1.ZoomAllTool()

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub btnReset_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReset.ItemClick

        sMsg = "Reset all style options?"
        iResponse = CustomBox(sMsg, 2)
        ' Only a return value of 2 runs the reset; any other value leaves the current style as it
        ' is.
        If iResponse = 2 Then ResetStyles()

    End Sub

    Private Sub ToolbarButtons(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbCharts.ItemClick, tbHelp.ItemClick, tbHome.ItemClick

        ' The item tag, taken as text, chooses the toolbar action.
        GarmentToolbars(CStr(e.Item.Tag))

    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick

        ' The tag holds the garment type, so choosing the type already in use does nothing.
        ' Otherwise the global, the default record, the cached name and the title are updated
        ' before the full reset.
        If CInt(e.Item.Tag) = giGarmentType Then Exit Sub

        giGarmentType = CInt(e.Item.Tag)
        udtDefault.GarmentType = giGarmentType
        sGarmentType = GetGarmentTypeForDesigner(giGarmentType)
        Me.Text = GetGarmentTypeForDesigner(giGarmentType) & " Designer"

        ResetStyles()

    End Sub

End Class
