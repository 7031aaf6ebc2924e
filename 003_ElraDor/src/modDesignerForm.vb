''' <summary>
''' Turns designer gallery clicks and navigation buttons into garment-specific updates, choosing a
''' branch from the global garment type giGarmentType. A gallery click first passes the chosen
''' group, tag and caption to UpdateDesignerStyle. A per-garment handler then recomputes option
''' counts, enabled states, gallery captions or lengths for the clicked style group. Last, the
''' designer drawings and patterns are refreshed and the CAD view is zoomed. Picking the "Style"
''' group resets the navigation history so that later next, previous and sort calls work from
''' "Style". DraftPatterns opens the form named by gsFormFlag and loads the garment's controls.
''' </summary>
Module modDesignerForm

    ''' <summary>
    ''' Shared scratch reference that several caption cases reassign to group 0 of galleryStyle or
    ''' galleryOptions2 before passing it on; the New instance created here is replaced on first
    ''' use, and nothing keeps the value between calls.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    ''' <summary>
    ''' Entry point for a designer gallery click. UpdateDesignerStyle runs before the garment
    ''' handler, so the handler reads the style state after the click is applied; the collar, yoke
    ''' and bodice-length cases below branch on udtStyle fields. Drawings and patterns are refreshed
    ''' in that order, and the zoom runs last.
    ''' </summary>
    Friend Sub DesignerGalleryItemClick(sStyleGroup As String, iItemTag As Integer, sItemCaption As String)

        Try

            UpdateDesignerStyle(sStyleGroup, iItemTag, sItemCaption)

            ' Garment types with no case here, such as gtJacket, get no group-specific update but
            ' still reach the drawing and pattern refresh below.
            Select Case giGarmentType

                Case gtSloper

                    SetSloperItems(sStyleGroup)

                Case gtTop

                    SetTopsItems(sStyleGroup, iItemTag)

                Case gtDress

                    SetDressesItems(sStyleGroup, iItemTag)

                Case gtJumpsuit

                    SetJumpsuitItems(sStyleGroup, iItemTag)

                Case gtPants

                    SetPantsItems(sStyleGroup, iItemTag, sItemCaption)

                Case gtSkirt

                    SetSkirtItems(sStyleGroup, iItemTag)

                Case gtAccessories

                    SetAccessoriesItems(sStyleGroup)

            End Select

            'update style to designer drawings
            UpdateDesignerDrawings()

            'update style to designer patterns
            UpdateDesignerPatterns()

            ' Runs only after both refreshes have completed without an exception.
            gActiveCAD.DelayZoomAllTool(50)

        Catch ex As Exception

            ' Every exception from the update, the handlers or the refreshes lands here, so the
            ' steps after the failing call are skipped; the method name comes from reflection and
            ' is passed to GeneralError.
            Dim sProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcedureName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' The sloper only reacts to the "Style" group; any other group caption does nothing here.
    ''' </summary>
    Private Sub SetSloperItems(sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"

                'set style to draft
                ReDim giNavigation(40)
                ' The ReDim without Preserve clears the 41-slot history (indices 0 to 40); slot 0
                ' then holds "Style", and "Style" becomes both the current and the previous step.
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                ResetSloperStyles()


                ' Copies the text from udtStyleText.UStyle into the style name before
                ' ResetStyleName(False) runs.
                udtStyle.StyleName = udtStyleText.UStyle

                ResetStyleName(False)

                ' The history is back at its first step, so Back is disabled, Next is enabled and
                ' Draft stays off.
                navBack.Enabled = False
                navNext.Enabled = True
                navDraft.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Each Case matches the caption of the clicked style group exactly; a caption with no case
    ''' leaves the top unchanged apart from what the caller does.
    ''' </summary>
    Private Sub SetTopsItems(sStyleGroup As String, iItemTag As Integer)

        Select Case sStyleGroup

            Case "Style"

                'set style to draft
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                ' Only tops recompute the blouse length on a style change, after the garment
                ' options for the new style are loaded.
                ChangeDesignerBlouseLength()

                udtStyle.StyleName = udtStyleText.UStyle

                ResetStyleName(False)

            Case "Front Darts"

                ' A front-dart choice only recomputes front dart counts here; for dresses it also
                ' recalculates the dress counts.
                SetFrontDartCounts()

            Case "Back Darts"

                SetBackDartCounts()

            Case "Back Closure"

                ' The group name is passed to SetTopsCounts, which several other cases share.
                SetTopsCounts(sStyleGroup)

            Case "Front Neckline"

                ' Unlike the dress and jumpsuit handlers, tops reset the front neck styles before
                ' the neck component counts are recomputed.
                SetDesignerFrontNeckStyles()
                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerFrontNeckDepth()

            Case "Back Neckline"

                ' Unlike the front neckline case, SetDesignerFrontNeckStyles is not called before
                ' the counts here.
                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerBackNeckDepth()

            Case "Number Front Torso Darts"

                ' The torso-dart count decides which front waist pleat options are enabled.
                SetFrontWaistPleatsEnabled()

            Case "Number Back Torso Darts"

                SetBackWaistPleatsEnabled()

            Case "Sleeve Style"

                ' Order matters: sleeve settings are reset, then component counts are rebuilt,
                ' then the designer sleeve settings are applied to the new counts.
                ResetSleeveSettings()
                SetSleeveComponentCounts()
                ChangeDesignerSleeveSettings()

            Case "Sleeve Length"

                ' A length change reapplies the sleeve settings without resetting them or
                ' recounting components.
                ChangeDesignerSleeveSettings()

            Case "Sleeve Underarm Seam"

                ' The underarm seam choice recomputes the available sleeve hem shape counts.
                SetSleeveHemShapeCounts()

            Case "Sleeve Hemline Shape"

                SetSleeveComponentCounts()


            Case "Sleeve Cuff"

                ' A cuff choice recomputes the sleeve placket counts.
                SetSleevePlacketCounts()

                'change collar width and collar band width to area of closure
            Case "Collar Style"

                ' The collar code decides which closure is cleared; the numeric code and its text
                ' are reset together. Example: CollarStyle 9 sets UClosure to 0 and "No Closure",
                ' and 16 does the same for BClosure. Codes 12 to 15 have empty branches and act
                ' like an unlisted code.
                Select Case udtStyle.CollarStyle
                    Case 3, 9, 11, 38
                        'no closure for collar
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 10, 16, 17
                        'no closure for collar
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                    Case 12
                    Case 13
                    Case 14
                    Case 15
                End Select

                ' Code 26 is checked outside the Select, so it also recomputes neck component
                ' counts.
                If udtStyle.CollarStyle = 26 Then SetNeckComponentCounts()

                ' Collar width and band are recomputed for every collar code, after any closure
                ' has been cleared.
                ChangeDesignerCollarWidth()
                ChangeDesignerCollarBand()

            Case "Shawl Collar Style"

                ' A shawl collar choice only changes which notch options are enabled.
                SetShawlCollarNotchesEnabled()

            Case "Yokes"

                'change yoke galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeYokeCaptions(GalleryGrp, iItemTag)

                ' Only the tops handler ties panel styles to the front yoke: a front yoke disables
                ' them, and otherwise the count is reloaded through GetOptionCount("PanelStyle").
                If udtStyle.FYoke = True Then
                    'no panel styles with front yoke
                    udtCount.PanelStyle = False
                Else
                    udtCount.PanelStyle = GetOptionCount("PanelStyle")
                End If

            Case "Panel Style"

                ' The literal matches the case label, so this passes the same value as
                ' sStyleGroup.
                SetTopsCounts("Panel Style")

            Case "Inset Panel Style"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

                SetTopsCounts(sStyleGroup)

            Case "Ruching"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Ruching only relabels the options gallery; counts are not recomputed.
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

            Case "Peplum Style"

                ' A peplum choice only changes which peplum options are enabled.
                SetPeplumStylesEnabled()

            Case "Yoke Seam"

                ' The yoke seam choice controls which yoke styles are enabled.
                SetYokeStylesEnabled()

            Case "Closure"

                ' A closure change can show or hide the upper hem shape choices.
                SetUpperHemShapeVisible()

            Case "Hemline Sweep"

                ' Hemline sweep shares the count routine with the other top groups.
                SetTopsCounts(sStyleGroup)

            Case "Hem Shape"

                ' Counts are recomputed before the upper hem shape visibility is set.
                SetTopsCounts(sStyleGroup)

                SetUpperHemShapeVisible()

            Case "Belts"

                'change belt galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Belt captions in the options gallery follow the clicked item's tag.
                ChangeBeltsCaptions(GalleryGrp, iItemTag)

            Case "Pleats"

                'change pleat galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Pleat captions are taken from the style gallery, not from the options gallery.
                ChangePleatCaptions(GalleryGrp, iItemTag)

            ' Both length groups use the same length routine.
            Case "Jacket Length", "Sheath Length"

                GetSheathLength()

        End Select

    End Sub

    ''' <summary>
    ''' Follows the tops handler, but has no blouse-length step. Bodice, dart and skirt choices also
    ''' recompute the dress or dress-skirt counts.
    ''' </summary>
    Private Sub SetDressesItems(sStyleGroup As String, iItemTag As Integer)

        Select Case sStyleGroup

            Case "Style"

                'set style to draft
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                udtStyle.StyleName = udtStyleText.UStyle

                ResetStyleName(False)

            Case "Bodice Length"

                ' A bodice length change recomputes the bodice counts and then the skirt counts.
                SetDressCounts()
                SetDressSkirtCounts()

            Case "Front Darts"

                ' Dart counts are rebuilt before the overall dress counts that may depend on them.
                SetFrontDartCounts()
                SetDressCounts()

            Case "Back Darts"

                SetBackDartCounts()
                SetDressCounts()

            Case "Front Neckline"

                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerFrontNeckDepth()

            Case "Back Neckline"

                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerBackNeckDepth()

            Case "Back Closure"

                ' The dress back closure reuses the tops count routine.
                SetTopsCounts(sStyleGroup)

            Case "Number Front Torso Darts"

                SetFrontWaistPleatsEnabled()

            Case "Number Back Torso Darts"

                SetBackWaistPleatsEnabled()

            Case "Sleeve Style"

                ResetSleeveSettings()
                SetSleeveComponentCounts()
                ChangeDesignerSleeveSettings()

            Case "Sleeve Length"

                ChangeDesignerSleeveSettings()

            Case "Sleeve Underarm Seam"

                SetSleeveHemShapeCounts()

            Case "Sleeve Hemline Shape"

                SetSleeveComponentCounts()


            Case "Sleeve Cuff"

                SetSleevePlacketCounts()

                'change collar width and collar band width to area of closure
            Case "Collar Style"

                Select Case udtStyle.CollarStyle
                    Case 3, 9, 11, 38
                        'no closure for collar
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 10, 16, 17
                        'no closure for collar
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                    Case 12
                    Case 13
                    Case 14
                    Case 15
                End Select

                If udtStyle.CollarStyle = 26 Then SetNeckComponentCounts()

                ChangeDesignerCollarWidth()
                ChangeDesignerCollarBand()

            Case "Shawl Collar Style"

                SetShawlCollarNotchesEnabled()

            Case "Yokes"

                'change yoke galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Unlike tops, a dress yoke choice leaves the panel style count unchanged.
                ChangeYokeCaptions(GalleryGrp, iItemTag)

            Case "Yoke Seam"

                SetYokeStylesEnabled()

            Case "Panel Style"

                SetTopsCounts("Panel Style")

            Case "Inset Panel Style"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

                SetTopsCounts(sStyleGroup)

            Case "Ruching"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

            Case "Waist Fit"

                ' The waist fit affects only the skirt part of the dress.
                SetDressSkirtCounts()

            Case "Closure"

                ' A closure change can show or hide the upper hem shape choices, as it does for
                ' tops.
                SetUpperHemShapeVisible()

            Case "Dress Skirt Style", "Hemline Sweep", "Hem Shape"

                ' All three skirt-shape groups share one recount.
                SetDressSkirtCounts()

            Case "Belts"

                'change belt galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeBeltsCaptions(GalleryGrp, iItemTag)

            Case "Pleats"

                'change pleat galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangePleatCaptions(GalleryGrp, iItemTag)

            Case "Skirt Length"

                ' The dress skirt length is read the same way as for a separate skirt.
                GetSkirtLength()

        End Select

    End Sub

    ''' <summary>
    ''' Combines the top groups (bodice, neckline, sleeves, collar) with pant groups; the bodice
    ''' length decides whether panel styles are offered.
    ''' </summary>
    Private Sub SetJumpsuitItems(sStyleGroup As String, iItemTag As Integer)

        Select Case sStyleGroup

            Case "Style"

                'set style to draft
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                udtStyle.StyleName = udtStyleText.UStyle

                ResetStyleName(False)

            Case "Bodice Length"

                'set panel styles to false if bodice length is 0 (midriff)
                If udtStyle.ULength = 0 Then
                    udtCount.PanelStyle = False
                Else
                    udtCount.PanelStyle = GetOptionCount("PanelStyle")
                End If

            Case "Front Darts"

                ' A front-dart choice only recomputes front dart counts, unlike dresses.
                SetFrontDartCounts()

            Case "Back Darts"

                SetBackDartCounts()

            Case "Front Neckline"

                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerFrontNeckDepth()

            Case "Back Neckline"

                SetNeckComponentCounts()
                'change neckline depth to closure
                ChangeDesignerBackNeckDepth()

            Case "Back Closure"

                ' The jumpsuit back closure also uses the tops count routine.
                SetTopsCounts(sStyleGroup)

            Case "Number Front Torso Darts"

                SetFrontWaistPleatsEnabled()

            Case "Number Back Torso Darts"

                SetBackWaistPleatsEnabled()

            Case "Sleeve Style"

                ResetSleeveSettings()
                SetSleeveComponentCounts()
                ChangeDesignerSleeveSettings()

            Case "Sleeve Length"

                ChangeDesignerSleeveSettings()

            Case "Sleeve Underarm Seam"

                SetSleeveHemShapeCounts()

            Case "Sleeve Hemline Shape"

                SetSleeveComponentCounts()

            Case "Sleeve Cuff"

                SetSleevePlacketCounts()

                'change collar width and collar band width to area of closure
            Case "Collar Style"

                Select Case udtStyle.CollarStyle
                    Case 3, 9, 11, 38
                        'no closure for collar
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 10, 16, 17
                        'no closure for collar
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                    Case 12
                    Case 13
                    Case 14
                    Case 15
                End Select

                If udtStyle.CollarStyle = 26 Then SetNeckComponentCounts()

                ChangeDesignerCollarWidth()
                ChangeDesignerCollarBand()

            Case "Shawl Collar Style"

                SetShawlCollarNotchesEnabled()

            Case "Panel Style"

                SetTopsCounts("Panel Style")

            Case "Inset Panel Style"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

                ' The captions are changed before the counts, as for tops and dresses.
                SetTopsCounts(sStyleGroup)

            Case "Ruching"

                'change ruching galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeRuchingCaptions(GalleryGrp, iItemTag)

            Case "Yokes"

                'change yoke galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Yoke captions use the style gallery, like tops and dresses.
                ChangeYokeCaptions(GalleryGrp, iItemTag)

            Case "Yoke Seam"

                SetYokeStylesEnabled()

            Case "Belts"

                'change belt galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangeBeltsCaptions(GalleryGrp, iItemTag)

            Case "Pleats"

                'change pleat galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ChangePleatCaptions(GalleryGrp, iItemTag)

            Case "Pant Style", "Pant Leg Style", "Hemline"

                ' The three pant groups pass their own name to the jumpsuit count routine.
                SetJumpsuitCounts(sStyleGroup)

            Case "Pant Length"

                ' The pant length is read the same way as for pants.
                GetPantLength()

        End Select

    End Sub

    ''' <summary>
    ''' Skirts use the lower style text, and pleat counts are recomputed for the style and for most
    ''' shape groups.
    ''' </summary>
    Private Sub SetSkirtItems(sStyleGroup As String, iItemTag As Integer)

        Select Case sStyleGroup

            Case "Style"

                'set style to draft
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                ' Pleat counts are recomputed after the garment options have been reloaded for the
                ' new style.
                SetSkirtPleatCounts()

                ' The skirt name comes from LStyle, not from UStyle as for tops, dresses and
                ' jumpsuits.
                udtStyle.StyleName = udtStyleText.LStyle

                ResetStyleName(False)

            ' All six groups recompute pleat counts first and then the skirt counts for the group.
            Case "Skirt Yoke Style", "Inset Hem Style", "Waistline", "Hemline Sweep", "Hem Shape", "Waist Fit"

                SetSkirtPleatCounts()

                SetSkirtCounts(sStyleGroup)

            Case "Skirt Length"

                ' The length choice only rereads the skirt length.
                GetSkirtLength()

            Case "Pleats"

                'change pleat galleryitemtypes to matching item tag
                GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                ' Skirt pleat captions are also taken from the style gallery.
                ChangePleatCaptions(GalleryGrp, iItemTag)

        End Select

    End Sub

    ''' <summary>
    ''' The item caption is only used by the skort panel case, to store the shape text.
    ''' </summary>
    Private Sub SetPantsItems(sStyleGroup As String, iItemTag As Integer, sItemCaption As String)

        Select Case sStyleGroup

            Case "Style"

                ' Resets the history in the same way as the other Style cases.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav

                'set style group count options
                SetDesignerGarmentOptions()

                ' The pant name also comes from LStyle.
                udtStyle.StyleName = udtStyleText.LStyle

                ResetStyleName(False)

            Case "Waistline", "Pant Leg Style", "Dart Style", "Waist Fit"

                ' The four groups pass their name to SetPantCounts.
                SetPantCounts(sStyleGroup)

            Case "Skort Panel"

                ' Tag 0 only clears the flag and leaves the previous shape code and text in place.
                ' Example: tag 4 sets the flag, stores 4 as SkirtWrapShape and stores the caption
                ' as its text. Tags outside 0 to 6 change nothing.
                Select Case iItemTag

                    Case 0
                        'no skort panel if item tag is 0 (none)
                        udtStyle.SkortPanel = False
                    Case 1, 2, 3, 4, 5, 6
                        'set skort panel shape border and text to item tag and item caption
                        udtStyle.SkortPanel = True
                        udtStyle.SkirtWrapShape = iItemTag
                        udtStyleText.SkirtWrapShape = sItemCaption

                End Select

            Case "Pant Length"

                ' The length choice only rereads the pant length.
                GetPantLength()

        End Select

    End Sub

    ''' <summary>
    ''' Accessories have no navigation steps: the history array is not reset, and factory settings
    ''' replace the garment option loading.
    ''' </summary>
    Private Sub SetAccessoriesItems(sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"

                ' Only the current step is set; gsPreviousNav and giNavigation keep their old
                ' values.
                gsCurrentNav = "Style"

                AccessoriesFactorySettings()

                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)

                ' Back and Next are disabled and Draft is enabled, so the next step is drafting.
                navBack.Enabled = False
                navNext.Enabled = False
                navDraft.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Called by the Style cases. Each garment loads counts, sets the initial options and then sets
    ''' style visibility. Tops, dresses and jumpsuits share the initial-options and visibility
    ''' routines, the sloper only loads counts, and other types do nothing.
    ''' </summary>
    Friend Sub SetDesignerGarmentOptions()

        Select Case giGarmentType

            Case gtTop

                LoadTopsOptionCounts()
                SetInitialTopsOptions()
                SetStylesVisible()

            Case gtDress

                LoadDressOptionCounts()
                SetInitialTopsOptions()
                SetStylesVisible()

            Case gtJumpsuit

                LoadJumpsuitOptionCounts()
                SetInitialTopsOptions()
                SetStylesVisible()

            Case gtPants

                LoadPantsOptionCounts()
                SetInitialPantsOptions()
                ' Pant and skirt visibility are set for the "Style" group, which matches the step
                ' the history was reset to.
                SetPantStylesVisible("Style")

            Case gtSkirt

                LoadSkirtOptionCounts()
                SetInitialSkirtOptions()
                SetSkirtStylesVisible("Style")

            Case gtSloper

                LoadFitGarmentOptionCounts()

        End Select

    End Sub

    ''' <summary>
    ''' For each garment, the current-item routine runs before gsCurrentNav is read, so the
    ''' navigation routine receives whatever step it leaves there. Jackets use the tops path, and
    ''' accessories do nothing.
    ''' </summary>
    Friend Sub MoveNext()

        Select Case giGarmentType

            Case gtSloper

                GetFitGarmentCurrentNavItem()

                FitGarmentNavigation(gsCurrentNav)

            Case gtTop, gtJacket

                GetTopsCurrentNavItem()

                TopsNavigation(gsCurrentNav)

            Case gtDress

                GetDressCurrentNavItem()

                DressesNavigation(gsCurrentNav)

            Case gtJumpsuit

                GetJumpsuitCurrentNavItem()

                JumpsuitNavigation(gsCurrentNav)

            Case gtPants

                GetPantsCurrentNavItem()

                PantsNavigation(gsCurrentNav)

            Case gtSkirt

                GetSkirtCurrentNavItem()

                SkirtNavigation(gsCurrentNav)

        End Select

    End Sub

    ''' <summary>
    ''' Moves directly to gsPreviousNav without a current-item call. After a Style reset, that value
    ''' is "Style", so Back shows the first step again.
    ''' </summary>
    Friend Sub MovePrevious()

        Select Case giGarmentType

            Case gtSloper

                FitGarmentNavigation(gsPreviousNav)

            Case gtTop, gtJacket

                TopsNavigation(gsPreviousNav)

            Case gtDress

                DressesNavigation(gsPreviousNav)

            Case gtJumpsuit

                JumpsuitNavigation(gsPreviousNav)

            Case gtPants

                PantsNavigation(gsPreviousNav)

            Case gtSkirt

                SkirtNavigation(gsPreviousNav)

        End Select

    End Sub

    ''' <summary>
    ''' Redisplays the current step without advancing. The decision comes from giGarmentType, not
    ''' from the string parameter.
    ''' </summary>
    Friend Sub SortOptions(sGarmentType As String)

        Select Case giGarmentType

            Case gtSloper

                FitGarmentNavigation(gsCurrentNav)

            Case gtSkirt

                SkirtNavigation(gsCurrentNav)

            Case gtPants

                PantsNavigation(gsCurrentNav)

            Case gtJumpsuit

                JumpsuitNavigation(gsCurrentNav)

            Case gtDress

                DressesNavigation(gsCurrentNav)

            Case gtTop, gtJacket

                TopsNavigation(gsCurrentNav)

            Case gtAccessories

                With galleryStyle.Gallery
                    ' Accessories rebuild the style gallery: group 0 is removed and the main
                    ' styles are reloaded. This expects at least one group, and no local handler
                    ' catches the removal's exception.
                    .Groups.RemoveAt(0)
                End With

                LoadMainStyles()

        End Select

    End Sub

    ''' <summary>
    ''' Every listed garment opens the form named by gsFormFlag before loading its controls. Jackets
    ''' have no case here, so nothing is drafted for them.
    ''' </summary>
    Friend Sub DraftPatterns()

        Select Case giGarmentType

            Case gtSloper

                ShowForm(gsFormFlag)

                LoadSloperControls()

            Case gtTop

                ShowForm(gsFormFlag)

                LoadBlouseControls()

            Case gtDress

                ShowForm(gsFormFlag)

                LoadDressControls()

            Case gtJumpsuit

                ShowForm(gsFormFlag)

                LoadJumpsuitControls()

            Case gtPants

                ShowForm(gsFormFlag)

                LoadPantControls()

            Case gtSkirt

                ShowForm(gsFormFlag)

                LoadSkirtControls()
            Case gtAccessories

                ShowForm(gsFormFlag)

                LoadAccessoriesControls()

        End Select

    End Sub

End Module
