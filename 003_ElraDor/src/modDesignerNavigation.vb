Imports DevExpress.XtraEditors

''' <summary>
''' Step handlers for the style designer, one per garment family. Each takes a navigation item name
''' that must match a Case label exactly. A name with no matching label loads nothing.
''' </summary>
Module modDesignerNavigation
#Region "Garment Navigation"

    ''' <summary>
    ''' Handles one navigation step for tops. Every step starts on navPage1 with all four galleries
    ''' hidden, fills the galleries it needs, then shows all four again. Steps that fill more than
    ''' one gallery switch to navPage2 after loading. An unmatched sNavItem loads nothing but still
    ''' resets the page and leaves gsCurrentNav unchanged.
    ''' </summary>
    Friend Sub TopsNavigation(ByVal sNavItem As String)
        ' Tops read the shared "UpperStyleOptions" table; steps differ only in the column key
        ' passed as the fourth argument.
        Dim sDBTable As String = "UpperStyleOptions"

        Try
            ' The page goes back to navPage1 at the start of every call, before any step runs. A
            ' single-gallery step therefore always ends on navPage1, even if the step before it
            ' had switched to navPage2. Only the multi-gallery steps below move to navPage2 again.
            With navFrame
                .SelectedPage = navPage1
            End With

            ' Galleries are hidden while they are refilled and shown again only after the Select
            ' completes. If any load or visibility call throws, the Catch reports the error and
            ' all four galleries stay hidden.
            With galleryStyle
                .Visible = False
            End With

            With galleryOptions1
                .Visible = False
            End With

            With galleryOptions2
                .Visible = False
            End With

            With galleryOptions3
                .Visible = False
            End With

            ' Select Case runs only the first label that equals sNavItem, and no two labels here
            ' are the same, so reordering the cases does not change the result. In VB a Nothing
            ' string compares equal to an empty string, and no label is empty, so Nothing or ""
            ' falls through and loads nothing.
            Select Case sNavItem
                Case "Panel Style"
                    ' Most steps copy gsPreviousNav into gsCurrentNav and pass that as the third
                    ' argument. The gallery is therefore filled for the previous navigation value,
                    ' not for sNavItem. A step that should key on its own name has to assign a
                    ' literal, as the dress "Wrap Shape" step does.
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PanelStyle")
                    ' The visibility pass comes after LoadStyleOptions, so it runs once
                    ' galleryStyle already holds this step's items.
                    SetStylesVisible()
                Case "Inset Panel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "InsetPanel")
                    ' The second gallery is loaded under a fixed name, independent of
                    ' gsCurrentNav, so it never follows the previous navigation value.
                    LoadStyleOptions(galleryOptions2, sDBTable, "Ruching", "Ruching")
                    ' The page switch comes after both loads, so navPage2 appears with both
                    ' galleries already filled.
                    navFrame.SelectedPage = navPage2
                ' Yokes fills galleryStyle alone and has no visibility pass, so whatever
                ' SetStylesVisible last did stays in effect. The page stays on navPage1.
                Case "Yokes"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Yokes")
                ' SetYokeStylesEnabled comes after both loads, so it runs once galleryOptions1
                ' holds the seam choices and galleryOptions2 the yoke styles. The switch to
                ' navPage2 is the last action of the step.
                Case "Yoke Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "YokeSeam")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Yoke Style", "YokeStyle")
                    SetYokeStylesEnabled()
                    navFrame.SelectedPage = navPage2
                ' Of the three upper-body handlers, this is the one whose Peplum step also calls
                ' SetPeplumStylesEnabled. DressesNavigation loads the same two galleries with no
                ' enable pass, and JumpsuitNavigation has no Peplum step.
                Case "Peplum Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "PeplumStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Belts", "Belts")
                    SetPeplumStylesEnabled()
                    navFrame.SelectedPage = navPage2
                ' Strapless Styleline and the next three steps each fill only galleryStyle and
                ' leave it on navPage1, with no visibility or enable pass after the load.
                Case "Strapless Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "StraplessStyleline")
                Case "Midriff Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                ' Belt Style passes the same "MidriffStyle" column key as Midriff Style, with the
                ' same previous-navigation key, so both steps fill galleryStyle from one column.
                Case "Belt Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                Case "Kimono/Dolman Underarm Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "KimonoSeam")
                ' The neckline, closure and dart steps that follow share one shape. Each loads one
                ' column into galleryStyle and then calls SetStylesVisible, and they differ only
                ' in the column key: FNeck, BNeck, UClosure, BClosure, FDarts or BDarts.
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FNeck")
                    SetStylesVisible()
                Case "Back Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BNeck")
                    SetStylesVisible()
                Case "Front Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "UClosure")
                    SetStylesVisible()
                Case "Back Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BClosure")
                    SetStylesVisible()
                Case "Front Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FDarts")
                    SetStylesVisible()
                Case "Back Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BDarts")
                    SetStylesVisible()
                Case "Number Front Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumFTorsoDarts")
                    ' SetStylesVisible runs after the dart count gallery is filled but before the
                    ' pleat gallery is loaded. The pleat enable pass then runs on the freshly
                    ' loaded second gallery.
                    SetStylesVisible()
                    ' The pleat gallery is keyed by the literal "Front Waist Pleats", so its
                    ' contents do not depend on gsCurrentNav. The dart-count gallery above does
                    ' depend on it.
                    LoadStyleOptions(galleryOptions2, sDBTable, "Front Waist Pleats", "FWaistPleats")
                    ' The pleat enable pass is the last call before the page switch. It runs after
                    ' SetStylesVisible and after galleryOptions2 has been loaded.
                    SetFrontWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Number Back Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumBTorsoDarts")
                    ' Same order as the front darts: visibility pass between the two loads, pleat
                    ' enable pass last.
                    SetStylesVisible()
                    ' The back variant mirrors the front one with the "BWaistPleats" column and
                    ' SetBackWaistPleatsEnabled. It goes load, visibility pass, load, enable pass,
                    ' page switch.
                    LoadStyleOptions(galleryOptions2, sDBTable, "Back Waist Pleats", "BWaistPleats")
                    SetBackWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                ' Waist Fit fills galleryStyle only, with no visibility pass.
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                ' Center Back Style exists in this handler and in JumpsuitNavigation.
                ' DressesNavigation has no such label, so sending it there loads nothing.
                Case "Center Back Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CbStyle")
                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveStyle")
                    ' Component counts are refreshed after the sleeve gallery is filled and before
                    ' its visibility is set. Sleeve Length keeps the same order.
                    SetSleeveComponentCounts()
                    SetSleeveStylesVisible()
                Case "Sleeve Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveLenOption")
                    SetSleeveComponentCounts()
                    ' Receives the previous navigation value held in gsCurrentNav, not sNavItem.
                    SetSleeveLengthVisible(gsCurrentNav)
                ' The underarm seam, hemline shape and cuff steps each pass gsCurrentNav (the
                ' previous navigation value) to their own visibility routine, as Sleeve Length
                ' does. Unlike Sleeve Style and Sleeve Length, they do not call
                ' SetSleeveComponentCounts first.
                Case "Sleeve Underarm Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveSeam")
                    SetSleeveSeamVisible(gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveHemShape")
                    SetSleeveHemShapeVisible(gsCurrentNav)
                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveCuff")
                    SetSleeveCuffsVisible(gsCurrentNav)
                Case "Sleeve Placket"
                    gsCurrentNav = gsPreviousNav
                    ' The gallery key is the fixed "Sleeve Placket" rather than gsCurrentNav,
                    ' although gsCurrentNav is still overwritten first.
                    LoadStyleOptions(galleryStyle, sDBTable, "Sleeve Placket", "SleevePlacket")
                ' Raglan Sleeve Style loads galleryStyle and runs no sleeve visibility or count
                ' routine afterwards.
                Case "Raglan Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveRaglan")
                ' Collar Style is the only collar step with a visibility pass. Collar Styleline,
                ' Collar Band and Collar Roll Type each load galleryStyle with nothing after it.
                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyle")
                    SetCollarStylesVisible()
                Case "Collar Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarRollType")
                ' The shawl step fills the type into galleryOptions1 and the notch shapes into
                ' galleryOptions2 under a fixed key. SetShawlCollarNotchesEnabled runs once both
                ' are filled, and then the page switches.
                Case "Shawl Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarShawlType")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Shawl Notch Shape", "CollarShawlNotch")
                    SetShawlCollarNotchesEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Lapel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarLapelStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Lapel Shape", "CollarLapelShape")
                    ' Lapel Style is the one step that fills all three option galleries.
                    LoadStyleOptions(galleryOptions3, sDBTable, "Lapel Notch Shape", "CollarNotchShape")
                    ' No enable or visibility pass follows the three lapel loads; the step goes
                    ' straight to navPage2.
                    navFrame.SelectedPage = navPage2
                ' Facings and Linings reads the "Linings" column and has no visibility pass.
                Case "Facings and Linings"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Linings")
                ' Train Style fills galleryStyle on navPage1. Train Waist, next, uses
                ' galleryOptions1 and galleryOptions2 on navPage2.
                Case "Train Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "TrainStyle")
                    SetStylesVisible()
                Case "Train Waist"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "TrainWaist")
                    ' Each SetTrainStyles call follows the load it refers to, so the waist pass
                    ' runs before the hem gallery has been loaded.
                    SetTrainStyles("TrainWaist")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Train Hem", "TrainHem")
                    SetTrainStyles("TrainHem")
                    navFrame.SelectedPage = navPage2
                Case "Hemline Sweep"
                    gsCurrentNav = gsPreviousNav
                    ' The hemline sweep gallery uses its own loader, which takes neither the table
                    ' name nor gsCurrentNav.
                    LoadHemlineSweepStyleOptions(galleryStyle, "HemSweep")
                    SetStylesVisible()
                ' Hemline Treatment and Hem Shape both load galleryStyle and then call
                ' SetStylesVisible. Hem Shape reads the "FHemShape" column.
                Case "Hemline Treatment"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "HemlineTreatment")
                    SetStylesVisible()
                Case "Hem Shape"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FHemShape")
                    SetStylesVisible()
                Case "Pleats"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Pleats")
                    ' Garment type 3 takes the dress-skirt pleat visibility set. Every other
                    ' value, including unexpected ones, takes the upper-body set.
                    Select Case giGarmentType
                        ' The garment-type test happens inside TopsNavigation too. If
                        ' giGarmentType equals gtDress when this handler runs, the dress-skirt
                        ' pleat set is used here as well.
                        Case Is = gtDress
                            SetDressSkirtPleatOptionsVisible()
                        Case Else
                            SetUpperPleatOptionsVisible()
                    End Select
                ' Sheath Length reads the "Length" column. Of the three upper-body handlers, only
                ' TopsNavigation has this label.
                Case "Sheath Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Length")
                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "IntegratedPocket")
                    ' Same garment-type split as for pleats: type 3 uses the dress pocket set, all
                    ' others the blouse set.
                    Select Case giGarmentType
                        ' The pocket branch compares giGarmentType with gtDress exactly as the
                        ' pleat branch does, so a given garment type picks the pocket set and the
                        ' pleat set from the same side.
                        Case Is = gtDress
                            SetIntegratedDressPocketsVisible()
                        Case Else
                            SetIntegratedBlousePocketsVisible()
                    End Select
                Case "Style"
                    ' Returns to the main style list. Here gsCurrentNav still comes from
                    ' gsPreviousNav, whereas the skirt, pants and fit-garment handlers set it to
                    ' "Style".
                    gsCurrentNav = gsPreviousNav
                    ' LoadMainStyles takes no gallery or table argument. Whatever it fills, all
                    ' four galleries are still set visible afterwards by the block below.
                    LoadMainStyles()
            End Select

            ' All four galleries are re-shown whichever step ran, including galleries the step did
            ' not fill.
            With galleryStyle
                .Visible = True
            End With

            With galleryOptions1
                .Visible = True
            End With

            With galleryOptions2
                .Visible = True
            End With

            With galleryOptions3
                .Visible = True
            End With
        Catch myException As Exception
            ' The method name comes from reflection, so the error report names this handler
            ' without a hard-coded string.
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' GeneralError gets the handler name and the exception, and nothing is rethrown. The
            ' caller therefore returns normally even when a step failed part way, possibly with
            ' gsCurrentNav already overwritten.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

    ''' <summary>
    ''' Dress steps follow the same page and visibility pattern as TopsNavigation and read the same
    ''' "UpperStyleOptions" table. The bodice steps are joined by skirt steps such as gores, tiers,
    ''' chevrons and flounces.
    ''' </summary>
    Friend Sub DressesNavigation(ByVal sNavItem As String)
        ' Tops, dresses and jumpsuits all read "UpperStyleOptions", so a column key used by more
        ' than one of these handlers reads the same table.
        Dim sDBTable As String = "UpperStyleOptions"

        ' As in TopsNavigation, the page reset and the hiding of all four galleries are inside the
        ' Try. A failure anywhere leaves the galleries hidden and is reported through
        ' GeneralError.
        Try
            With navFrame
                .SelectedPage = navPage1
            End With

            With galleryStyle
                .Visible = False
            End With

            With galleryOptions1
                .Visible = False
            End With

            With galleryOptions2
                .Visible = False
            End With

            With galleryOptions3
                .Visible = False
            End With

            ' The dress labels add Bodice Length, the front/back waist styles, the waist-dart
            ' counts, Wrap Shape and the skirt steps. Center Back Style and Sheath Length have no
            ' label here, so those names load nothing in this handler.
            Select Case sNavItem
                Case "Panel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PanelStyle")
                    SetStylesVisible()
                Case "Inset Panel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "InsetPanel")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Ruching", "Ruching")
                    navFrame.SelectedPage = navPage2
                Case "Yokes"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Yokes")
                Case "Yoke Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "YokeSeam")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Yoke Style", "YokeStyle")
                    SetYokeStylesEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Peplum Style"
                    gsCurrentNav = gsPreviousNav
                    ' This Peplum step fills the same two galleries as the tops version but runs
                    ' no enable pass before switching to navPage2.
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "PeplumStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Belts", "Belts")
                    navFrame.SelectedPage = navPage2
                Case "Midriff Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                Case "Belt Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                Case "Kimono/Dolman Underarm Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "KimonoSeam")
                Case "Strapless Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "StraplessStyleline")
                ' Bodice Length reads the "ULength" column and uses SetBodiceLengthOptionsVisible,
                ' which the jumpsuit handler also calls for the same step.
                Case "Bodice Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "ULength")
                    SetBodiceLengthOptionsVisible()
                ' The back waist style goes into galleryOptions2 under the fixed key "Back Waist
                ' Style". Only the front waist gallery follows gsCurrentNav.
                Case "Front Waist Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "FWaistStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Back Waist Style", "BWaistStyle")
                    SetStylesVisible()
                    ' Front and back waist styles are loaded side by side. SetStylesVisible runs
                    ' once, after both are filled and before the page switch.
                    navFrame.SelectedPage = navPage2
                Case "Wrap Shape"
                    ' Keyed by its own name rather than gsPreviousNav. The waist dart, tier and
                    ' chevron steps in this handler do the same.
                    gsCurrentNav = "Wrap Shape"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WrapShape")
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FNeck")
                    SetStylesVisible()
                Case "Back Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BNeck")
                    SetStylesVisible()
                Case "Front Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "UClosure")
                    SetStylesVisible()
                Case "Back Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BClosure")
                    SetStylesVisible()
                Case "Front Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FDarts")
                    SetStylesVisible()
                Case "Back Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BDarts")
                    SetStylesVisible()
                Case "Number Front Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumFTorsoDarts")
                    SetStylesVisible()
                    LoadStyleOptions(galleryOptions2, sDBTable, "Front Waist Pleats", "FWaistPleats")
                    SetFrontWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Number Back Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumBTorsoDarts")
                    SetStylesVisible()
                    LoadStyleOptions(galleryOptions2, sDBTable, "Back Waist Pleats", "BWaistPleats")
                    SetBackWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                ' The front and back waist-dart counts each set gsCurrentNav to their own label,
                ' so the key does not depend on the earlier step. Each fills galleryStyle only,
                ' with no visibility pass.
                Case "Number Front Waist Darts"
                    gsCurrentNav = "Number Front Waist Darts"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumFWaistDarts")
                Case "Number Back Waist Darts"
                    gsCurrentNav = "Number Back Waist Darts"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumBWaistDarts")
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                ' The sleeve steps match TopsNavigation call for call. They include the count
                ' refresh before the style and length passes and pass gsCurrentNav to the per-part
                ' visibility routines.
                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveStyle")
                    SetSleeveComponentCounts()
                    SetSleeveStylesVisible()
                Case "Sleeve Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveLenOption")
                    SetSleeveComponentCounts()
                    SetSleeveLengthVisible(gsCurrentNav)
                Case "Sleeve Underarm Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveSeam")
                    SetSleeveSeamVisible(gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveHemShape")
                    SetSleeveHemShapeVisible(gsCurrentNav)
                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveCuff")
                    SetSleeveCuffsVisible(gsCurrentNav)
                Case "Sleeve Placket"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, "Sleeve Placket", "SleevePlacket")
                Case "Raglan Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveRaglan")
                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyle")
                    SetCollarStylesVisible()
                Case "Collar Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarRollType")
                Case "Shawl Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarShawlType")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Shawl Notch Shape", "CollarShawlNotch")
                    SetShawlCollarNotchesEnabled()
                    navFrame.SelectedPage = navPage2
                ' The lapel step fills galleryOptions1 to galleryOptions3 and switches page with
                ' no further pass, the same as in the tops handler.
                Case "Lapel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarLapelStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Lapel Shape", "CollarLapelShape")
                    LoadStyleOptions(galleryOptions3, sDBTable, "Lapel Notch Shape", "CollarNotchShape")
                    navFrame.SelectedPage = navPage2
                Case "Facings and Linings"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Linings")
                Case "Train Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "TrainStyle")
                    SetStylesVisible()
                Case "Train Waist"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "TrainWaist")
                    SetTrainStyles("TrainWaist")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Train Hem", "TrainHem")
                    SetTrainStyles("TrainHem")
                    navFrame.SelectedPage = navPage2
                Case "Hemline Sweep"
                    gsCurrentNav = gsPreviousNav
                    LoadHemlineSweepStyleOptions(galleryStyle, "HemSweep")
                    SetStylesVisible()
                Case "Hemline Treatment"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "HemlineTreatment")
                    SetStylesVisible()
                Case "Hem Shape"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FHemShape")
                    SetStylesVisible()
                ' Number of Gores here is keyed by gsPreviousNav and reads "UpperStyleOptions".
                ' SkirtNavigation keys the same label by its own name and reads "SkirtOptions".
                Case "Number of Gores"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumGores")
                Case "Skirt Yoke Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "YokeSkirt")
                ' Tiers and Chevrons assign their own labels to gsCurrentNav, so the gallery key
                ' stays the same whichever step came before.
                Case "Number of Tiers"
                    gsCurrentNav = "Number of Tiers"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumTiers")
                Case "Number of Chevrons"
                    gsCurrentNav = "Number of Chevrons"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumChevrons")
                Case "Number of Flounces"
                    gsCurrentNav = gsPreviousNav
                    ' The flounce count comes from the "NumFlounces" column under the previous
                    ' navigation key. The flounce style goes into galleryOptions2 under a fixed
                    ' key.
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumFlounces")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Skirt Flounce Style", "Flounce")
                    ' Flounce count and flounce style are filled before the switch to navPage2.
                    navFrame.SelectedPage = navPage2
                Case "Inset Hem Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "InsetHem")
                ' SetDressSkirtStylesVisible is called only in this step of the handler, after the
                ' "SkirtStyle" column is loaded.
                Case "Dress Skirt Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SkirtStyle")
                    SetDressSkirtStylesVisible()
                ' Pleats repeats the garment-type branch from TopsNavigation. The non-dress set is
                ' still reachable here if giGarmentType differs from gtDress.
                Case "Pleats"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Pleats")
                    Select Case giGarmentType
                        Case Is = gtDress
                            SetDressSkirtPleatOptionsVisible()
                        Case Else
                            SetUpperPleatOptionsVisible()
                    End Select
                ' Skirt Length reads "SkirtLength" from the upper-body table, whereas the skirt
                ' handler reads "Length" from "SkirtOptions".
                Case "Skirt Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SkirtLength")
                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "IntegratedPocket")
                    Select Case giGarmentType
                        Case Is = gtDress
                            SetIntegratedDressPocketsVisible()
                        Case Else
                            SetIntegratedBlousePocketsVisible()
                    End Select
                Case "Style"
                    gsCurrentNav = gsPreviousNav
                    LoadMainStyles()
            End Select

            ' The re-show block mirrors TopsNavigation. All four galleries become visible again,
            ' including those that the chosen step left untouched.
            With galleryStyle
                .Visible = True
            End With

            With galleryOptions1
                .Visible = True
            End With

            With galleryOptions2
                .Visible = True
            End With

            With galleryOptions3
                .Visible = True
            End With
        Catch myException As Exception
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' The reported name is this handler's own, so errors from dress steps are told apart
            ' from the same step names in the tops handler.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

    ''' <summary>
    ''' Jumpsuit steps read "UpperStyleOptions" and include bodice and pant choices. Most visibility
    ''' passes go through SetJumpsuitStylesVisible instead of SetStylesVisible.
    ''' </summary>
    Friend Sub JumpsuitNavigation(ByVal sNavItem As String)
        ' Jumpsuits read the same upper-body table as tops and dresses, including for their pant
        ' steps.
        Dim sDBTable As String = "UpperStyleOptions"

        Try
            With navFrame
                .SelectedPage = navPage1
            End With

            With galleryStyle
                .Visible = False
            End With

            With galleryOptions1
                .Visible = False
            End With

            With galleryOptions2
                .Visible = False
            End With

            With galleryOptions3
                .Visible = False
            End With

            ' Jumpsuit labels cover bodice, sleeve, collar and pant steps. There is no Peplum,
            ' Wrap Shape, train, hemline sweep or skirt step, and those names load nothing here.
            Select Case sNavItem
                Case "Panel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PanelStyle")
                    ' Panel Style still calls SetStylesVisible, while the neckline, closure, dart,
                    ' hemline and pant steps below call SetJumpsuitStylesVisible.
                    SetStylesVisible()
                Case "Inset Panel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "InsetPanel")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Ruching", "Ruching")
                    navFrame.SelectedPage = navPage2
                Case "Yokes"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Yokes")
                Case "Yoke Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "YokeSeam")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Yoke Style", "YokeStyle")
                    SetYokeStylesEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Midriff Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                Case "Belt Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "MidriffStyle")
                Case "Kimono/Dolman Underarm Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "KimonoSeam")
                Case "Strapless Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "StraplessStyleline")
                Case "Bodice Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "ULength")
                    SetBodiceLengthOptionsVisible()
                ' From here the single-gallery bodice steps use the jumpsuit visibility routine
                ' after their load, in place of the one the tops and dress handlers use.
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FNeck")
                    SetJumpsuitStylesVisible()
                Case "Back Neckline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BNeck")
                    SetJumpsuitStylesVisible()
                Case "Front Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "UClosure")
                    SetJumpsuitStylesVisible()
                Case "Back Closure"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BClosure")
                    SetJumpsuitStylesVisible()
                Case "Front Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FDarts")
                    SetJumpsuitStylesVisible()
                Case "Back Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "BDarts")
                    SetJumpsuitStylesVisible()
                Case "Number Front Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumFTorsoDarts")
                    ' The jumpsuit variant replaces SetStylesVisible but keeps the same place
                    ' between the two loads.
                    SetJumpsuitStylesVisible()
                    LoadStyleOptions(galleryOptions2, sDBTable, "Front Waist Pleats", "FWaistPleats")
                    SetFrontWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Number Back Torso Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumBTorsoDarts")
                    SetJumpsuitStylesVisible()
                    LoadStyleOptions(galleryOptions2, sDBTable, "Back Waist Pleats", "BWaistPleats")
                    SetBackWaistPleatsEnabled()
                    navFrame.SelectedPage = navPage2
                ' As in the dress handler, the waist-dart counts are keyed by their own label
                ' rather than by gsPreviousNav.
                Case "Number Front Waist Darts"
                    gsCurrentNav = "Number Front Waist Darts"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumFWaistDarts")
                Case "Number Back Waist Darts"
                    gsCurrentNav = "Number Back Waist Darts"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumBWaistDarts")
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                Case "Center Back Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CbStyle")
                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveStyle")
                    SetSleeveComponentCounts()
                    SetSleeveStylesVisible()
                Case "Sleeve Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveLenOption")
                    SetSleeveComponentCounts()
                    SetSleeveLengthVisible(gsCurrentNav)
                Case "Sleeve Underarm Seam"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveSeam")
                    SetSleeveSeamVisible(gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveHemShape")
                    SetSleeveHemShapeVisible(gsCurrentNav)
                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveCuff")
                    SetSleeveCuffsVisible(gsCurrentNav)
                Case "Sleeve Placket"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, "Sleeve Placket", "SleevePlacket")
                Case "Raglan Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SleeveRaglan")
                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyle")
                    SetCollarStylesVisible()
                Case "Collar Styleline"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "CollarRollType")
                Case "Shawl Collar Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarShawlType")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Shawl Notch Shape", "CollarShawlNotch")
                    SetShawlCollarNotchesEnabled()
                    navFrame.SelectedPage = navPage2
                Case "Lapel Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "CollarLapelStyle")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Lapel Shape", "CollarLapelShape")
                    LoadStyleOptions(galleryOptions3, sDBTable, "Lapel Notch Shape", "CollarNotchShape")
                    navFrame.SelectedPage = navPage2
                Case "Hemline Treatment"
                    ' gsCurrentNav is still overwritten with gsPreviousNav even though the load
                    ' below passes a literal key and does not read it.
                    gsCurrentNav = gsPreviousNav
                    ' Jumpsuits load the "Hemline" column for this step, while tops and dresses
                    ' load "HemlineTreatment"; the group is named "Hemline", as UpdateDesignerStyle
                    ' reads the jumpsuit's pick.
                    LoadStyleOptions(galleryStyle, sDBTable, "Hemline", "Hemline")
                    SetJumpsuitStylesVisible()
                ' The three pant steps load columns from "UpperStyleOptions" and then call
                ' SetJumpsuitStylesVisible. PantsNavigation loads similar columns from
                ' "PantsOptions".
                Case "Pant Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PantStyle")
                    SetJumpsuitStylesVisible()
                Case "Pant Leg Style"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PantLegStyle")
                    SetJumpsuitStylesVisible()
                Case "Pant Length"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PantLength")
                    SetJumpsuitStylesVisible()
                ' The pocket step calls SetIntegratedJumpsuitPocketsVisible directly, with no
                ' garment-type test of the kind the tops and dress handlers make.
                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "IntegratedPocket")
                    SetIntegratedJumpsuitPocketsVisible()
                    ' The pocket step turns Next off and Draft on. No other step in this handler
                    ' turns Next back on.
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Style reloads the main styles under the previous navigation value, as in tops
                ' and dresses. Next and Draft keep whatever state the pocket step or earlier code
                ' left.
                Case "Style"
                    gsCurrentNav = gsPreviousNav
                    LoadMainStyles()
            End Select

            ' All four galleries are shown again here, matching the hide block at the start of the
            ' Try.
            With galleryStyle
                .Visible = True
            End With

            With galleryOptions1
                .Visible = True
            End With

            With galleryOptions2
                .Visible = True
            End With

            With galleryOptions3
                .Visible = True
            End With
        Catch myException As Exception
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' The error is reported under this handler's name and then swallowed. Buttons changed
            ' by the pocket step before a failure stay changed.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

    ''' <summary>
    ''' Skirt steps read "SkirtOptions". Only galleryStyle is hidden and re-shown here.
    ''' galleryOptions1 and galleryOptions2, which the train and flounce steps fill, keep whatever
    ''' visibility they already had.
    ''' </summary>
    Friend Sub SkirtNavigation(ByVal sNavItem As String)
        ' Skirt steps read "SkirtOptions", so column keys here are looked up in a different table
        ' from the dress handler's skirt steps.
        Dim sDBTable As String = "SkirtOptions"

        ' The page reset is inside the Try here, as in the upper-body handlers and unlike the
        ' pants and fit-garment handlers.
        Try
            With navFrame
                .SelectedPage = navPage1
            End With

            ' Only galleryStyle is hidden. Because the re-show is also inside the Try,
            ' galleryStyle stays hidden if any load or visibility call below throws.
            With galleryStyle
                .Visible = False
            End With

            Select Case sNavItem
                Case "Waist Fit"
                    ' This is the only skirt step keyed by gsPreviousNav; every other skirt step
                    ' sets gsCurrentNav to its own name.
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                ' SetSkirtStylesVisible takes a step name string, so one routine serves several
                ' skirt steps. Waistline passes the same text as its column key.
                Case "Waistline"
                    gsCurrentNav = "Waistline"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Waistline")
                    SetSkirtStylesVisible("Waistline")
                ' Closure uses its own routine, SetSkirtClosureOptionsVisible, rather than
                ' SetSkirtStylesVisible with a name argument.
                Case "Closure"
                    gsCurrentNav = "Closure"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Closure")
                    SetSkirtClosureOptionsVisible()
                ' The skirt Hemline Sweep goes through LoadStyleOptions with the skirt table and
                ' the "HemSweep" column. The tops and dress handlers use
                ' LoadHemlineSweepStyleOptions for this step.
                Case "Hemline Sweep"
                    gsCurrentNav = "Hemline Sweep"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "HemSweep")
                    SetSkirtStylesVisible("HemSweep")
                ' The skirt hem shape reads the "HemShape" column, while the upper-body handlers
                ' read "FHemShape" from their table.
                Case "Hem Shape"
                    gsCurrentNav = "Hem Shape"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "HemShape")
                    SetSkirtStylesVisible("HemShape")
                Case "Hemline Treatment"
                    gsCurrentNav = "Hemline Treatment"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Hemline")
                    ' The visibility argument names the step and need not match the loaded column:
                    ' this step loads "Hemline" but passes "HemlineTreatment".
                    SetSkirtStylesVisible("HemlineTreatment")
                Case "Integrated Pocket"
                    gsCurrentNav = "Integrated Pocket"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "IntegratedPocket")
                    SetSkirtStylesVisible("IntegratedPocket")
                ' Skirt Length reads the "Length" column and runs no visibility pass.
                Case "Skirt Length"
                    gsCurrentNav = "Skirt Length"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Length")
                ' Train Style loads galleryStyle and passes "TrainStyle" to the skirt visibility
                ' routine, so it stays on navPage1.
                Case "Train Style"
                    gsCurrentNav = "Train Style"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "TrainStyle")
                    SetSkirtStylesVisible("TrainStyle")
                ' Train Waist fills galleryOptions1 and galleryOptions2, which this handler never
                ' hides or shows. They appear with the visibility they already had when navPage2
                ' is selected.
                Case "Train Waist"
                    gsCurrentNav = "Train Waist"
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "TrainWaist")
                    SetTrainStyles("TrainWaist")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Train Hem", "TrainHem")
                    SetTrainStyles("TrainHem")
                    ' Switches to navPage2 only after both train galleries are filled and their
                    ' train passes have run.
                    navFrame.SelectedPage = navPage2
                ' The skirt pleat step makes no garment-type check and passes "Pleats" straight to
                ' the skirt visibility routine.
                Case "Pleats"
                    gsCurrentNav = "Pleats"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Pleats")
                    SetSkirtStylesVisible("Pleats")
                ' Gores, skirt yoke, tiers and chevrons each set gsCurrentNav to their label, load
                ' one column into galleryStyle and run no visibility pass.
                Case "Number of Gores"
                    gsCurrentNav = "Number of Gores"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumGores")
                Case "Skirt Yoke Style"
                    gsCurrentNav = "Skirt Yoke Style"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "YokeSkirt")
                Case "Number of Tiers"
                    gsCurrentNav = "Number of Tiers"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumTiers")
                Case "Number of Chevrons"
                    gsCurrentNav = "Number of Chevrons"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "NumChevrons")
                Case "Number of Flounces"
                    gsCurrentNav = "Number of Flounces"
                    LoadStyleOptions(galleryOptions1, sDBTable, gsCurrentNav, "NumTiers")
                    LoadStyleOptions(galleryOptions2, sDBTable, "Skirt Flounce Style", "Flounce")
                    ' Both flounce galleries are filled before the page switch.
                    navFrame.SelectedPage = navPage2
                ' Inset Hem Style and Wrap Shape follow the same pattern: own label as key, single
                ' gallery, no pass.
                Case "Inset Hem Style"
                    gsCurrentNav = "Inset Hem Style"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "InsetHem")
                Case "Wrap Shape"
                    gsCurrentNav = "Wrap Shape"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WrapShape")
                Case "Style"
                    gsCurrentNav = "Style"
                    ' gsCurrentNav is set to "Style" before the main style list is reloaded.
                    LoadMainStyles()
            End Select

            ' galleryStyle is re-shown whichever step ran, including Style and the flounce and
            ' train steps, which do not load it.
            With galleryStyle
                .Visible = True
            End With
        Catch myException As Exception
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' GeneralError reports the failure under SkirtNavigation, and the caller continues
            ' without an exception.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

    ''' <summary>
    ''' Pant steps read "PantsOptions". Unlike the tops, dress, jumpsuit and skirt handlers, the
    ''' page reset sits outside the Try, so an exception there never reaches GeneralError. No
    ''' gallery is hidden or re-shown by this handler.
    ''' </summary>
    Friend Sub PantsNavigation(ByVal sNavItem As String)
        ' Pant steps read "PantsOptions", separate from the jumpsuit's pant steps in
        ' "UpperStyleOptions".
        Dim sDBTable As String = "PantsOptions"

        ' No pant step switches to navPage2, so after this reset the pants handler always shows
        ' navPage1.
        With navFrame
            .SelectedPage = navPage1
        End With

        Try
            ' Only galleryStyle is loaded by pant steps. No other gallery is touched, and its
            ' visibility is left as the caller or an earlier step set it.
            Select Case sNavItem
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                Case "Waistline"
                    ' Runs only when udtCount.LWaist is true. Otherwise the step loads nothing and
                    ' gsCurrentNav keeps its old value.
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                        LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Waistline")
                        SetPantStylesVisible("Waistline")
                    End If
                ' Pant Leg Style runs unconditionally, unlike the guarded Waistline and Closure
                ' steps.
                Case "Pant Leg Style"
                    gsCurrentNav = "Pant Leg Style"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PantLegStyle")
                    SetPantStylesVisible("PantLegStyle")
                Case "Pant Length"
                    udtStyle.PantLenOption = udtStyle.PantLenOption
                    ' gsCurrentNav is not assigned in this step, so the gallery is keyed by
                    ' whatever value the previous step left in it.
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "PantLength")

                    ' Only the "Puzzle" and "Pegged" styles get a length visibility pass. Every
                    ' other style leaves visibility as the previous step set it.
                    Select Case udtStyleText.LStyle
                        Case Is = "Puzzle", "Pegged"
                            SetPantStylesVisible("PantLength")
                        Case Else
                    End Select
                Case "Closure"
                    ' Guarded the same way by udtCount.LClosure; when it is false, nothing is
                    ' loaded and gsCurrentNav is unchanged.
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                        LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "Closure")
                        SetPantStylesVisible("Closure")
                    End If
                ' This step does not assign gsCurrentNav. The load uses a literal key, and
                ' gsCurrentNav keeps the value left by the previous step.
                Case "Hemline Treatment"
                    ' The group is named "Hemline", as UpdateDesignerStyle reads the pants' pick.
                    LoadStyleOptions(galleryStyle, sDBTable, "Hemline", "Hemline")
                    SetPantStylesVisible("Hemline")
                ' Skort Panel sets its own key, loads the "SkortPanel" column and runs no
                ' visibility pass.
                Case "Skort Panel"
                    gsCurrentNav = "Skort Panel"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "SkortPanel")
                ' The pocket step passes "IntegratedPocket" to SetPantStylesVisible, the same text
                ' as its column key.
                Case "Integrated Pocket"
                    gsCurrentNav = "Integrated Pocket"
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "IntegratedPocket")
                    SetPantStylesVisible("IntegratedPocket")
                ' Style sets gsCurrentNav to "Style" and reloads the main list. No gallery
                ' visibility is changed around it in this handler.
                Case "Style"
                    gsCurrentNav = "Style"
                    LoadMainStyles()
            End Select
        Catch myException As Exception
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' Failures inside the Select are reported under PantsNavigation. A failure in the page
            ' reset above is outside the Try and goes to the caller.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

    ''' <summary>
    ''' Fit-garment steps read "FitGarmentOptions". As in PantsNavigation, the page reset is outside
    ''' the Try, and galleries are not hidden or re-shown.
    ''' </summary>
    Friend Sub FitGarmentNavigation(ByVal sNavItem As String)
        ' Fit garments read "FitGarmentOptions", and only three labels are handled.
        Dim sDBTable As String = "FitGarmentOptions"

        With navFrame
            .SelectedPage = navPage1
        End With

        Try
            ' Any other name matches no label, so nothing loads, gsCurrentNav is unchanged and the
            ' navigation buttons keep their state.
            Select Case sNavItem
                ' Front Darts is keyed by gsPreviousNav, fills galleryStyle and runs no visibility
                ' pass.
                Case "Front Darts"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "FDarts")
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    LoadStyleOptions(galleryStyle, sDBTable, gsCurrentNav, "WaistFit")
                    ' Waist Fit leaves Back and Draft enabled and Next disabled. Front Darts
                    ' changes no button.
                    navBack.Enabled = True
                    navNext.Enabled = False
                    navDraft.Enabled = True
                Case "Style"
                    gsCurrentNav = "Style"
                    ' As in the skirt and pants handlers, gsCurrentNav becomes "Style" before the
                    ' main styles reload.
                    LoadMainStyles()
            End Select
        Catch myException As Exception
            Dim sCurrent As String = Reflection.MethodInfo.GetCurrentMethod.Name
            ' The error is reported under FitGarmentNavigation. Buttons set by Waist Fit before a
            ' failing call, if any, are not restored.
            GeneralError(sCurrent, MyException)
        End Try
    End Sub

#End Region
End Module
