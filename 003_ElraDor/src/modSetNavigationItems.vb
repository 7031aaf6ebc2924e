Imports DevExpress.XtraBars

Partial Module modSetNavigationItems

    ''' <summary>
    ''' Moves the tops wizard from the page named in gsCurrentNav to the next page that applies, and
    ''' writes the new page name back to gsCurrentNav. Each Case lists the pages that may follow
    ''' that page. The ElseIf order is the page order and the first true test wins, so moving a
    ''' branch changes the order the user sees. A udtCount flag decides whether a page is offered at
    ''' all. A value in udtStyle or udtStyleText picks between pages that depend on an earlier
    ''' choice.
    ''' </summary>
    Friend Sub GetTopsCurrentNavItem()
        ' An exception is passed to GeneralError and not rethrown. The caller then goes on with
        ' whatever gsCurrentNav and the button states held when the failure happened.
        Try
            ' Page names are matched as strings. A page name not listed below falls to Case Else
            ' and ends the wizard at Integrated Pocket.
            Select Case gsCurrentNav
                ' The Select expression is read once, when the Select starts. Setting gsCurrentNav
                ' inside a Case does not run another Case in the same call, so each call moves
                ' exactly one page. Within every Case, gsCurrentNav still holds that Case's own
                ' page name until one of its branches assigns the new page.
                Case "Style"
                    ' Worked example: take a Raglan top with only SleeveLenOption and CollarStyle
                    ' set. Its pages run Style, Raglan Sleeve Style, Sleeve Length, Collar Style.
                    ' Collar Style then falls to its Else, which goes to Integrated Pocket and
                    ' turns on Draft.
                    Select Case udtStyleText.UStyle
                        ' These two styles skip the center back, yoke and panel pages and go
                        ' straight to the underarm page.
                        Case "Dolman", "Kimono"
                            ' Dolman and Kimono share one underarm page. Its Case below has no
                            ' center back, yoke or panel tests. It sends these tops to the dart,
                            ' neckline, closure and waist pages first and then to the sleeve
                            ' pages.
                            gsCurrentNav = "Kimono/Dolman Underarm Style"
                        Case "Peplum"
                            ' The Peplum chain has no center back, yoke, panel, Raglan or Dolman
                            ' tests. Before Sleeve Style, a Peplum top can see only the belt,
                            ' dart, neckline, closure and waist fit pages. This holds as long as
                            ' UStyle is not changed between calls, because the chains it passes
                            ' through only match Raglan, Dolman, Kimono or Warm Up.
                            gsCurrentNav = "Peplum Style"
                        ' Any style not named above walks the full chain. Dolman and Kimono were
                        ' already caught above, so further down the Dolman/Kimono/Warm Up test can
                        ' only match Warm Up.
                        Case Else
                            ' Center back and yoke pages come before the panel and dart pages. The
                            ' yoke seam page is added after either of them.
                            If udtCount.CbBackStyle Then
                                ' CbBackStyle is tested before Yoke, so a top with both flags goes
                                ' to Center Back Style. The Yokes page is then not offered,
                                ' because the center back chain has no Yoke test. That chain goes
                                ' to Yoke Seam, Panel Style or the darts instead.
                                gsCurrentNav = "Center Back Style"
                            ElseIf udtCount.Yoke Then
                                ' This is reached only when CbBackStyle is not set. On the next
                                ' call, the Yokes Case reads udtStyle.FYoke and udtStyle.BYoke,
                                ' not this flag, to decide whether Yoke Seam follows.
                                gsCurrentNav = "Yokes"
                            ElseIf udtCount.PanelStyle Then
                                ' Panel Style is offered here only without a center back or yoke
                                ' page. From those pages it is offered only when FYoke and BYoke
                                ' are both false, because the Yoke Seam chain does not test
                                ' PanelStyle at all.
                                gsCurrentNav = "Panel Style"
                            ElseIf udtCount.FDarts Then
                                ' The dart pages run front darts, back darts, then the front and
                                ' back torso dart counts. The Case for each of these pages starts
                                ' its chain at the page after itself, so this order holds on every
                                ' route through them.
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts Then
                                ' BDarts is tested here only when FDarts is not set. A top with
                                ' both flags goes to Front Darts first, and the Front Darts Case
                                ' then offers Back Darts.
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.NumFTorsoDarts Then
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBTorsoDarts Then
                                ' The torso dart count pages are also the first pages the Inset
                                ' Panel Style chain can offer, so every route after an inset panel
                                ' joins the list here or further down.
                                gsCurrentNav = "Number Back Torso Darts"
                            ElseIf udtCount.FNeck Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck Then
                                ' With FNeck unset and BNeck set, the user goes straight to Back
                                ' Neckline. That Case then resumes at the closure tests.
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure Then
                                ' UClosure drives the Front Closure page and BClosure drives Back
                                ' Closure. A top with both flags sees Front Closure first, and the
                                ' Front Closure Case then offers Back Closure.
                                gsCurrentNav = "Front Closure"
                            ElseIf udtCount.BClosure Then
                                gsCurrentNav = "Back Closure"
                            ElseIf udtCount.WaistFit Then
                                ' Waist Fit is the last bodice page driven by a flag. Every test
                                ' after it in this chain picks the sleeve route, first by UStyle
                                ' and then by the SleeveStyle flag.
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                                ' A Raglan top gets its own sleeve page in place of Sleeve Style.
                                ' This test comes before the SleeveStyle test, so from here a
                                ' Raglan top never reaches the Sleeve Style page.
                                gsCurrentNav = "Raglan Sleeve Style"
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                                ' Warm Up goes to Sleeve Length without passing the Sleeve Style
                                ' page.
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle Then
                                ' Only a style that is neither Raglan nor Warm Up reaches this
                                ' test here, because both were caught just above. Dolman and
                                ' Kimono already left at the outer Case, so this test is reached
                                ' by every other style, Peplum excluded.
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle Then
                                ' This chain tests CollarStyle but not CollarRollType,
                                ' CollarShawlType, CollarLapelStyle or Linings. With SleeveStyle
                                ' and CollarStyle both unset, those four pages are skipped here.
                                ' They are tested only in the sleeve and collar Cases further
                                ' down.
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.HemlineSweep Then
                                ' HemlineSweep and HemShape are plain flag tests. What comes after
                                ' the Hem Shape page depends on a value in udtStyle, not on a
                                ' flag.
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.HemShape Then
                                ' On the next call, the Hem Shape Case reads udtStyle.HemShape, so
                                ' the value present then decides whether Hemline Treatment
                                ' follows. Choosing Hem Shape here does not by itself bring
                                ' Hemline Treatment.
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                                ' The comparison binds before And, so this reads HemlineTreatment
                                ' And (HemShape = 1). The page is offered only while the chosen
                                ' hem shape value is 1. Example: with HemlineTreatment set and
                                ' HemShape = 2, this page is skipped and TrainStyle is tested
                                ' next.
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.TrainStyle Then
                                ' On the next call, the Train Style Case reads
                                ' udtStyle.TrainStyle, a value in the style record, not this
                                ' udtCount flag, to decide whether Train Waist follows.
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats Then
                                ' In every chain that gets this far, Pleats is the last page
                                ' before the two length tests.
                                gsCurrentNav = "Pleats"
                            ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                                ' Garment type 4 leads to Jacket Length and type 7 to Sheath
                                ' Length, each only with SheathLenOption set. Any other garment
                                ' type goes straight to the end page.
                                gsCurrentNav = "Jacket Length"
                            ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                                ' Both length tests use the same SheathLenOption flag, and only
                                ' giGarmentType picks which length page is shown. VB's And does
                                ' not short-circuit, so both sides are evaluated even when the
                                ' garment type does not match.
                                gsCurrentNav = "Sheath Length"
                            Else
                                ' Integrated Pocket is the last page, so Next is turned off and
                                ' Draft turned on. Nothing in this method turns navNext back on.
                                gsCurrentNav = "Integrated Pocket"
                                ' Once navNext is off, this method never turns it back on. If the
                                ' method is called again while on Integrated Pocket, the outer
                                ' Case Else runs and keeps it off.
                                navNext.Enabled = False
                                ' In this method, navDraft is only ever set to True, and only in
                                ' the branches that also turn navNext off. Draft becomes available
                                ' in exactly the calls that choose the end page.
                                navDraft.Enabled = True
                            End If
                    End Select
                ' This chain matches the one on the style page, except that the yoke seam page is
                ' tested first. That test uses the chosen yoke values in udtStyle, not the Yoke
                ' flag.
                Case "Center Back Style"
                    ' Or evaluates both values, so FYoke and BYoke are each read, and either one
                    ' being true adds Yoke Seam. Example: FYoke true and BYoke false goes to Yoke
                    ' Seam, and the Yoke Seam Case resumes at Front Darts.
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.PanelStyle Then
                        ' This is reached only when FYoke and BYoke are both false. A top that
                        ' takes Yoke Seam from here never sees Panel Style, because the Yoke Seam
                        ' chain starts at FDarts.
                        gsCurrentNav = "Panel Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        ' Inside this Case, gsCurrentNav holds Center Back Style, so its
                        ' comparison with Raglan Sleeve Style always passes. The Raglan test then
                        ' depends on UStyle alone. The same is true in every Case that repeats
                        ' this test.
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        ' Center Back Style is reached only through the style Case's default
                        ' branch. With UStyle unchanged, Dolman and Kimono cannot match here and
                        ' only Warm Up takes this branch.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' A PanelStyle value of 2 adds the inset panel page. Neither this chain nor the
                ' inset chain tests UClosure, so Front Closure is not offered after a panel page.
                Case "Panel Style"
                    ' This reads udtStyle.PanelStyle, a chosen value, while the test that offered
                    ' this page used the udtCount flag of the same name. Example: PanelStyle = 2
                    ' goes to Inset Panel Style, and PanelStyle = 1 with FDarts set goes to Front
                    ' Darts.
                    If udtStyle.PanelStyle = 2 Then
                        gsCurrentNav = "Inset Panel Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.BClosure Then
                        ' Front Closure can still come later on this route. Any dart or neckline
                        ' page that follows tests UClosure in its own Case. Example: Panel Style,
                        ' then Front Neckline with FNeck set, then Front Closure with UClosure
                        ' set.
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        ' Panel pages come only after the style Case's default branch. With UStyle
                        ' unchanged, this test matches only a Raglan top, and the Dolman test
                        ' below matches only Warm Up.
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The inset chain starts at the torso dart counts. The front and back dart pages
                ' are not offered after an inset panel.
                Case "Inset Panel Style"
                    ' Example: after Inset Panel Style with only FNeck and UClosure set among the
                    ' bodice flags, this goes to Front Neckline. The Front Neckline Case then
                    ' offers Front Closure, so that page is reached one step later.
                    If udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This chain matches the one on the center back page.
                Case "Yokes"
                    ' This reads udtStyle.FYoke and udtStyle.BYoke rather than the Yoke flag that
                    ' led here. With both false, Yoke Seam is skipped and the chain goes on to
                    ' Panel Style or the darts, like the center back chain.
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.PanelStyle Then
                        gsCurrentNav = "Panel Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After the yoke seam page the chain goes on as from Yokes, but without the yoke
                ' seam and panel pages.
                Case "Yoke Seam"
                    ' PanelStyle is not tested from here on. A top with a yoke seam and the
                    ' PanelStyle flag never reaches Panel Style or Inset Panel Style on this
                    ' route.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From the underarm page the chain goes on as from the center back page, from the
                ' darts on. It has no Raglan test, as only Dolman and Kimono reach this page.
                Case "Kimono/Dolman Underarm Style"
                    ' This chain skips the yoke, center back and panel tests. A Dolman or Kimono
                    ' top cannot reach those pages from the style page either, so those pages are
                    ' never shown to these styles.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        ' This test comes before SleeveStyle. With UStyle still Dolman or Kimono,
                        ' it is taken whenever none of the bodice flags above are set. The
                        ' SleeveStyle test and the tests after it in this Case are then not
                        ' reached, and the collar and hem pages come later through the Sleeve
                        ' Length Case.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' A belted front or back adds the belt page before the darts.
                Case "Peplum Style"
                    ' BeltedFront and BeltedBack come from udtStyle, not udtCount. Either one true
                    ' adds Belt Style. From there, the shared Belt/Midriff chain resumes at Front
                    ' Darts.
                    If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
                        gsCurrentNav = "Belt Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle Then
                        ' The Peplum chain has no Raglan or Dolman test, so after the bodice flags
                        ' it goes straight to the SleeveStyle flag. With UStyle Peplum, those
                        ' tests would not match anyway.
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Belt and midriff pages share one chain, which starts at the dart pages.
                Case "Belt Style", "Midriff Style"
                    ' Because Belt Style and Midriff Style share this Case, the midriff page also
                    ' leads on to the dart pages. Example: Strapless Styleline with ULength = 2
                    ' and FDarts set goes to Midriff Style, then to Front Darts. With another
                    ' ULength value, the darts are skipped.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle Then
                        ' No Raglan or Dolman test appears here. From the belt or midriff page,
                        ' whatever UStyle holds, the sleeve route is chosen by the SleeveStyle
                        ' flag.
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' A ULength value of 2 adds the midriff page. Otherwise the dart and neckline
                ' pages are skipped and the chain goes on to the closures.
                Case "Strapless Styleline"
                    ' No branch in this method moves to Strapless Styleline, so this Case runs
                    ' only when gsCurrentNav already held that name before the call. Example:
                    ' ULength = 2 goes to Midriff Style, and ULength = 1 with UClosure set goes
                    ' straight to Front Closure.
                    If udtStyle.ULength = 2 Then
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.UClosure Then
                        ' From here the Front Closure Case takes over, and its chain does test
                        ' Raglan, Dolman, Kimono and Warm Up. After a strapless top passes a
                        ' closure page, the sleeve route can depend on UStyle even though this
                        ' chain never reads it.
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' As from Number Back Torso Darts, a Raglan top goes on to Raglan Sleeve Style
                ' before the SleeveStyle test; Back Darts and Number Front Torso Darts do the same.
                Case "Front Darts"
                    ' Each Case from Front Darts to Back Closure starts its chain at the page
                    ' after itself and keeps the order used on the style page. Along this stretch
                    ' the user only moves forward in the bodice list.
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        ' Here gsCurrentNav is Front Darts, so only the UStyle parts of this test
                        ' decide. Example: a Raglan top with no later bodice flags goes from Front
                        ' Darts to Raglan Sleeve Style.
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Back Darts is offered only when BDarts is set. From here the chain resumes at
                ' the torso dart counts, then the neckline, closure and waist pages, then the
                ' sleeve route.
                Case "Back Darts"
                    If udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Number Front Torso Darts, the back count page follows only if
                ' NumBTorsoDarts is set. Otherwise the chain moves on to the neckline tests.
                Case "Number Front Torso Darts"
                    If udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: with FNeck, BNeck and UClosure unset and BClosure set, this goes to
                ' Back Closure. With none of the bodice flags set and UStyle Raglan, it goes to
                ' Raglan Sleeve Style.
                Case "Number Back Torso Darts"
                    If udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Front Neckline, Back Neckline comes next only if BNeck is set. Either way,
                ' the closure pages follow if their flags are set.
                Case "Front Neckline"
                    If udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Back Neckline is the last neckline page. The rest of this chain is the closure,
                ' waist and sleeve tests shared with the dart and neckline Cases above.
                Case "Back Neckline"
                    If udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' A top with only UClosure among the closure flags goes from here to Waist Fit, or
                ' straight to the sleeve tests when WaistFit is unset.
                Case "Front Closure"
                    If udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After Back Closure, only Waist Fit remains before the sleeve route is chosen.
                Case "Back Closure"
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From here the bodice pages are done and the first tests choose the sleeve route.
                ' Example: a Warm Up top fails the Raglan test, matches the next test and goes to
                ' Sleeve Length. Any style not named in these tests goes by the SleeveStyle flag.
                Case "Waist Fit"
                    If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then
                        gsCurrentNav = "Raglan Sleeve Style"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The four sleeve detail pages are skipped for the Side Placket style. The collar
                ' and hem pages after them do not depend on the style.
                Case "Sleeve Style"
                    ' SleeveLenOption is tested without the Side Placket check, so a Side Placket
                    ' top can still see Sleeve Length. Only the four detail pages after it are
                    ' skipped for that style.
                    If udtCount.SleeveLenOption Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveSeam And udtStyleText.UStyle <> "Side Placket" Then
                        ' Each part of these And tests is evaluated. Example: a Side Placket top
                        ' with SleeveSeam and CollarStyle set, and SleeveLenOption unset, goes
                        ' from here to Collar Style and not to Sleeve Underarm Seam.
                        gsCurrentNav = "Sleeve Underarm Seam"
                    ElseIf udtCount.SleeveHemShape And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        ' From the sleeve Cases onward, the roll type, shawl, lapel and Linings
                        ' tests run even when CollarStyle is unset. Example: CollarStyle unset and
                        ' CollarShawlType set goes to Shawl Collar Style.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        ' Linings is tested only in the sleeve and collar Cases. Facings and
                        ' Linings therefore appears only on routes that pass through a sleeve page
                        ' or a collar page.
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This chain has no Side Placket test. Each sleeve detail page depends only on its
                ' flag.
                Case "Raglan Sleeve Style"
                    ' A Raglan top with SleeveLenOption set goes to Sleeve Length. That Case
                    ' applies the Side Placket checks, which a Raglan UStyle never matches, so the
                    ' Raglan top keeps every sleeve detail page whose flag is set.
                    If udtCount.SleeveLenOption Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveSeam Then
                        gsCurrentNav = "Sleeve Underarm Seam"
                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Length is reached from Sleeve Style or Raglan Sleeve Style, or directly
                ' for Dolman, Kimono and Warm Up. The same Side Placket exclusion as on Sleeve
                ' Style applies here.
                Case "Sleeve Length"
                    ' Example: a Dolman top with SleeveSeam set goes to Sleeve Underarm Seam. A
                    ' Side Placket top with the same flags skips it and, with CollarStyle unset
                    ' and CollarRollType set, lands on Collar Roll Type.
                    If udtCount.SleeveSeam And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Underarm Seam"
                    ElseIf udtCount.SleeveHemShape And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Underarm Seam"
                    If udtCount.SleeveHemShape And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket And udtStyleText.UStyle <> "Side Placket" Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From this page on the Side Placket test is not repeated. SleeveCuff and
                ' SleevePlacket depend only on their flags.
                Case "Sleeve Hemline Shape"
                    ' Sleeve Hemline Shape is reached only when SleeveHemShape is set. From it,
                    ' the cuff and placket pages follow in that order when their flags are set.
                    If udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Cuff leads to the placket page only if SleevePlacket is set. Otherwise it
                ' goes straight to the collar tests.
                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Placket ends the sleeve pages. This chain matches the part of the sleeve
                ' Cases that starts at the CollarStyle test.
                Case "Sleeve Placket"
                    If udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The collar pages run roll type, then shawl, then lapel, each skipped when its
                ' flag is not set.
                Case "Collar Style"
                    ' Example: with CollarRollType and CollarShawlType unset and CollarLapelStyle
                    ' set, this goes to Lapel Style. The shared Shawl/Lapel Case then goes to
                    ' Facings and Linings if Linings is set.
                    If udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Collar Roll Type is followed by Shawl Collar Style when CollarShawlType is set.
                ' The lapel page is then not offered, because the shawl page's chain does not test
                ' CollarLapelStyle.
                Case "Collar Roll Type"
                    If udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Shawl and lapel pages share one chain, which starts at facings and linings.
                Case "Shawl Collar Style", "Lapel Style"
                    ' Since Shawl Collar Style and Lapel Style share this Case, a top with both
                    ' CollarShawlType and CollarLapelStyle set sees only the shawl page.
                    ' CollarLapelStyle is not tested again after it.
                    If udtCount.Linings Then
                        gsCurrentNav = "Facings and Linings"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' In every chain that offers it, Facings and Linings is the last page before the
                ' hem group.
                Case "Facings and Linings"
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: with the HemShape flag unset, HemlineTreatment set and
                ' udtStyle.HemShape = 1, this goes to Hemline Treatment. The same flags with
                ' udtStyle.HemShape = 0 go on to the TrainStyle test.
                Case "Hemline Sweep"
                    If udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hem Shape"
                    ' Whatever value udtStyle.HemShape holds at this call decides the next step.
                    ' Any value other than 1 skips Hemline Treatment even when its flag is set,
                    ' and moves on to Train Style, Pleats, a length page or the end.
                    If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hemline Treatment goes on to Train Style, Pleats, a length page or the end page,
                ' tested in that order.
                Case "Hemline Treatment"
                    If udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' A TrainStyle value above zero adds the train waist page before pleats.
                Case "Train Style"
                    ' This compares a value in udtStyle, not the udtCount flag. Example:
                    ' TrainStyle = 0 skips Train Waist and goes to Pleats if its flag is set,
                    ' while any positive value adds Train Waist. A negative value is handled like
                    ' zero.
                    If udtStyle.TrainStyle > 0 Then
                        gsCurrentNav = "Train Waist"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Train Waist is reached only from Train Style, so it always comes directly after
                ' that page.
                Case "Train Waist"
                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Pleats only the length pages remain. If neither length test matches, the
                ' wizard ends.
                Case "Pleats"
                    ' Example: giGarmentType = gtSheath with SheathLenOption set fails this test
                    ' and goes to Sheath Length. With SheathLenOption unset, either garment type
                    ' goes to Integrated Pocket.
                    If giGarmentType = gtJacket And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = gtSheath And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Jacket Length and Sheath Length always lead to the end page, whatever flags are
                ' set.
                Case "Jacket Length"
                    ' Jacket Length has no tests. The end page follows on the next call, and
                    ' navNext and navDraft are switched as in every other end branch.
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Apart from Case Else, this Case and Jacket Length are the only ones that end the
                ' wizard without testing any flag or value.
                Case "Sheath Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any page name not handled above ends the wizard here, including a name that
                ' differs only in spelling.
                Case Else
                    ' Integrated Pocket has no Case of its own. A call made while already on the
                    ' end page lands here, and gsCurrentNav stays Integrated Pocket with Next
                    ' still off.
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            ' gsPreviousNav gets the page just moved to, not the one left, so after this line both
            ' hold the same name. Example: called at "Pleats" with garment type 4 and
            ' SheathLenOption set, both end as "Jacket Length".
            gsPreviousNav = gsCurrentNav
            ' giNavFlag is not changed here, so the slot written depends on its value before the
            ' call. If giNavFlag is not a valid index, the exception is caught below, after
            ' gsCurrentNav and gsPreviousNav have already changed.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' The method name comes from reflection, so the error report names this method.
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

End Module
