' Moves the dress-styling path forward by one page. GetDressCurrentNavItem reads the page name in
' gsCurrentNav and replaces it with the first later page that should be shown. Most tests check an
' option count in udtCount, and a few branches check a chosen value in udtStyle or a style name in
' udtStyleText instead. The pages are tested in one fixed order: bodice, sleeve, collar, then
' skirt items. Each Case checks only the items after its own page, so repeated calls move forward
' and skip pages that have no options. When nothing further applies, the path ends on Integrated
' Pocket with navNext disabled and navDraft enabled, and the new name is copied to gsPreviousNav
' and giNavigation(giNavFlag).
Partial Module modSetNavigationItems

    '***************************************************************************
    'Procedure:     Get Current Dress Navigation Item
    'Description:   Gets the current navigation item and sets everything to
    '               prepare for changes to next and each consecutive item in turn
    '               Once the current string is identified, the udtCount for the next
    '               sub-item is checked for count.  If count is positive, then the
    '               next nav item is set to that sub-item.  If count is zero,
    '               check the next sub-item.  If all count items are false it means
    '               there are no more sub-items for this navigation item and so check
    '               the next navigation item.  If all false then go to Integrated Pocket
    '               because this is the end of the Dress path.
    'Calls:         GeneralError
    'Arguments:     None
    'Returns:       None
    '***************************************************************************
    Friend Sub GetDressCurrentNavItem()
        ' Everything from the page decision to the history write runs inside this Try, so a
        ' failure anywhere goes to GeneralError instead of escaping to the caller; assignments
        ' made before the failure stay in place.
        Try
            ' The page name must match a Case label exactly. Any other text, including a page name
            ' that has no Case here, falls to Case Else and ends the path at Integrated Pocket.
            Select Case gsCurrentNav     'We only use actual name but translated to nav name to make it easier to read.
                'whereby
                'udt is User Defined Type in VB (similar to structure)
                'udtCount for Count of steps, udtStyle for Style choice entries, and udtStyleText for style choice in Text
                'gs callsign is global string for regular text string of various sorts
                'gi callsign is integer variable.
                'gb callsign is boolean variable.
            Case "Style"
                ' From the first page the body style name picks the route: Dolman and Kimono
                ' bodies go to their own underarm page, and every other style runs the long chain
                ' below.
                Select Case udtStyleText.UStyle
                    ' Both names share one branch, because the underarm page and the later Sleeve
                    ' Length step treat Dolman and Kimono bodies the same way.
                    Case "Dolman", "Kimono"
                        ' For these two bodies this skips Yokes, Panel Style and Bodice Length
                        ' completely; the underarm case picks up again at Front Darts.
                        gsCurrentNav = "Kimono/Dolman Underarm Style"
                    ' Any style text other than Dolman or Kimono comes here, including an empty
                    ' one or Raglan.
                    Case Else
                        ' One single-line If chain joined by continuations: the first test that
                        ' holds sets the page and the rest are skipped, so the order of tests is
                        ' the page order. A count acts as True when nonzero, e.g. Yoke 0,
                        ' PanelStyle 0, ULength 1 gives Bodice Length. Only the final Else carries
                        ' the button changes, since every colon-joined statement after Else
                        ' belongs to it. A Raglan body gets Raglan Sleeve Style ahead of Sleeve
                        ' Style.
                        If udtCount.Yoke Then gsCurrentNav = "Yokes" Else If udtCount.PanelStyle Then gsCurrentNav = "Panel Style" Else If udtCount.ULength Then gsCurrentNav = "Bodice Length" Else _
                        If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                        If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                        If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                        If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                        If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                        If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                        If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                        If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                        If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                        If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                            gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
                End Select
            ' Panel Style is reached from the Style page or after Yokes, so its chain starts with
            ' the panel sub-page and otherwise picks up at Bodice Length.
            Case "Panel Style"
                ' A chosen panel value of 2 puts Inset Panel Style before the bodice items; any
                ' other value moves on to Bodice Length when that count is nonzero. The Raglan
                ' test comes after Waist Fit, and this chain has no Dolman or Kimono test, so a
                ' non-Raglan body moves from Waist Fit straight to the Sleeve Style count.
                If udtStyle.PanelStyle = 2 Then gsCurrentNav = "Inset Panel Style" Else If udtCount.ULength Then gsCurrentNav = "Bodice Length" Else _
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Inset Panel Style is only set by the Panel Style case in this procedure, and leaving
            ' it picks up at Bodice Length.
            Case "Inset Panel Style"
                ' This chain has no Front Darts or Back Darts test, so from here the dart step is
                ' the two torso dart count pages only. Example: ULength 0, NumFTorsoDarts 0,
                ' NumBTorsoDarts 2 gives Number Back Torso Darts.
                If udtCount.ULength Then gsCurrentNav = "Bodice Length" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Yokes is the first page the Style chain offers, so its own chain covers everything
            ' from panels onward.
            Case "Yokes"
                ' Yoke Seam is shown only when a front or back yoke was chosen, and Or makes
                ' either one enough. With neither, the chain goes on to Panel Style, Bodice Length
                ' and the rest. This chain has no Raglan or Dolman test, so after Waist Fit it
                ' goes straight to the Sleeve Style count.
                If udtStyle.FYoke Or udtStyle.BYoke Then gsCurrentNav = "Yoke Seam" Else If udtCount.PanelStyle Then gsCurrentNav = "Panel Style" Else If udtCount.ULength Then gsCurrentNav = "Bodice Length" Else _
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Leaving Yoke Seam picks up at Front Darts.
            Case "Yoke Seam"
                ' Panel Style and Bodice Length are not tested here, so a body that goes through
                ' the yoke seam page does not reach them from this case. Like the Yokes chain, it
                ' moves from Waist Fit to Sleeve Style with no Raglan or Dolman test.
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' In this procedure only the Style case sets this page, and it does so only for Dolman
            ' and Kimono bodies.
            Case "Kimono/Dolman Underarm Style"
                ' The underarm page resumes at the darts. Sleeve Length is reached through the
                ' Dolman and Kimono test, here or in the dart, neckline, closure and waist fit chains.
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Bodice Length leads into the midriff page and the front and back waist style pages,
            ' which are tested only in this chain and the chains that follow from it.
            Case "Bodice Length"
                ' A chosen bodice length of 2 sends the user to Midriff Style before anything
                ' else; other values go on to the darts. The waist style pages are tested between
                ' the torso dart counts and the necklines. Example: both dart counts and both
                ' torso dart counts 0 and FWaistStyle 1 gives Front Waist Style. This chain has no
                ' Raglan or Dolman test.
                If udtStyle.ULength = 2 Then gsCurrentNav = "Midriff Style" Else _
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Midriff Style and Belt Style share one next-page rule, so leaving either one picks
            ' up at Front Darts.
            Case "Midriff Style", "Belt Style"
                ' This is the same order as the Bodice Length chain without the midriff test, so
                ' the waist style pages are still offered after the dart pages.
                If udtCount.FDarts Then gsCurrentNav = "Front Darts" Else If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Front Darts moves on to Back Darts first, then to the torso dart counts.
            Case "Front Darts"
                ' From here the chain covers waist style, neckline, closure and waist fit, then
                ' the Raglan and Dolman or Kimono sleeve tests. Example: all later bodice counts 0
                ' except WaistFit 1 gives Waist Fit. With WaistFit 0 as well and a Raglan body,
                ' the page becomes Raglan Sleeve Style.
                If udtCount.BDarts Then gsCurrentNav = "Back Darts" Else _
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Back Darts drops its own test and starts at the torso dart counts.
            Case "Back Darts"
                ' A Dolman or Kimono body that comes here from its underarm page lands on Sleeve
                ' Length once the remaining bodice counts are zero, because that test comes before
                ' the Sleeve Style count.
                If udtCount.NumFTorsoDarts Then gsCurrentNav = "Number Front Torso Darts" Else If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Number Front Torso Darts moves on to the back torso dart count next.
            Case "Number Front Torso Darts"
                ' From Front Waist Style onward the order matches the Back Darts chain. Example:
                ' NumBTorsoDarts 0, FWaistStyle 0, BWaistStyle 0, FNeck 3 gives Front Neckline.
                If udtCount.NumBTorsoDarts Then gsCurrentNav = "Number Back Torso Darts" Else _
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Number Back Torso Darts is the last dart page, so the chain starts at the waist
            ' style pages.
            Case "Number Back Torso Darts"
                ' Example: both waist style counts 0, FNeck 0, BNeck 0, UClosure 1 gives Front
                ' Closure. With every bodice count zero, a Dolman body goes to Sleeve Length.
                If udtCount.FWaistStyle Then gsCurrentNav = "Front Waist Style" Else If udtCount.BWaistStyle Then gsCurrentNav = "Back Waist Style" Else _
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Front and Back Waist Style share one rule, so leaving Front Waist Style does not
            ' offer Back Waist Style; the chain goes on to the necklines.
            Case "Front Waist Style", "Back Waist Style"
                ' This chain has no Raglan or Dolman test, so from Waist Fit it goes straight to
                ' the Sleeve Style count whatever the body style is.
                If udtCount.FNeck Then gsCurrentNav = "Front Neckline" Else If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Front Neckline is followed by Back Neckline whenever that count is nonzero.
            Case "Front Neckline"
                ' Example: BNeck 0, UClosure 0, BClosure 1 gives Back Closure. With all closure
                ' and waist fit counts zero, the sleeve tests decide next.
                If udtCount.BNeck Then gsCurrentNav = "Back Neckline" Else _
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Back Neckline is the last neckline page, so the chain starts at the closures.
            Case "Back Neckline"
                ' Example: UClosure 2 gives Front Closure even if BClosure is also nonzero; Back
                ' Closure then follows from the Front Closure case.
                If udtCount.UClosure Then gsCurrentNav = "Front Closure" Else If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Front Closure moves on to Back Closure first when that count is nonzero.
            Case "Front Closure"
                ' Example: BClosure 0, WaistFit 0 and body style Kimono gives Sleeve Length,
                ' skipping the Sleeve Style page.
                If udtCount.BClosure Then gsCurrentNav = "Back Closure" Else _
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Back Closure leaves only Waist Fit among the bodice pages.
            Case "Back Closure"
                ' Example: WaistFit 0, body Warm Up, SleeveStyle 1 gives Sleeve Style, because
                ' neither sleeve style name test matches.
                If udtCount.WaistFit Then gsCurrentNav = "Waist Fit" Else _
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Waist Fit is the last bodice page, so only the sleeve decision and later items
            ' remain.
            Case "Waist Fit"
                ' A Raglan body goes to Raglan Sleeve Style, and a Dolman or Kimono body goes to
                ' Sleeve Length. Any other body needs a nonzero SleeveStyle count; with that count
                ' zero, every sleeve sub-page is skipped and Collar Style is tested next.
                If udtStyleText.UStyle = "Raglan" And gsCurrentNav <> "Raglan Sleeve Style" And udtStyleText.UStyle <> "Warm Up" Then gsCurrentNav = "Raglan Sleeve Style" Else _
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveStyle Then gsCurrentNav = "Sleeve Style" Else If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Regular and raglan sleeve pages share this rule, so both lead into the same sleeve
            ' sub-pages in the same order.
            Case "Sleeve Style", "Raglan Sleeve Style"
                'Dolman and Kimono underarm style handled elsewhere
                If udtCount.SleeveLenOption Then gsCurrentNav = "Sleeve Length" Else _
                If udtCount.SleeveSeam Then gsCurrentNav = "Sleeve Underarm Seam" Else If udtCount.SleeveHemShape Then gsCurrentNav = "Sleeve Hemline Shape" Else _
                If udtCount.SleeveCuff Then gsCurrentNav = "Sleeve Cuff" Else If udtCount.SleevePlacket Then gsCurrentNav = "Sleeve Placket" Else _
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Sleeve Length is reached from either sleeve style page, or directly by Dolman and
            ' Kimono bodies from the bodice chains.
            Case "Sleeve Length"
                ' The sleeve sub-pages come in this order: seam, hemline shape, cuff, placket,
                ' then the collar pages. Example: SleeveSeam 0, SleeveHemShape 0, SleeveCuff 2
                ' gives Sleeve Cuff.
                If udtCount.SleeveSeam Then gsCurrentNav = "Sleeve Underarm Seam" Else If udtCount.SleeveHemShape Then gsCurrentNav = "Sleeve Hemline Shape" Else _
                If udtCount.SleeveCuff Then gsCurrentNav = "Sleeve Cuff" Else If udtCount.SleevePlacket Then gsCurrentNav = "Sleeve Placket" Else _
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Sleeve Underarm Seam moves on to the sleeve hemline shape next.
            Case "Sleeve Underarm Seam"
                ' Example: SleeveHemShape 0, SleeveCuff 0, SleevePlacket 0, CollarStyle 0,
                ' CollarRollType 1 gives Collar Roll Type.
                If udtCount.SleeveHemShape Then gsCurrentNav = "Sleeve Hemline Shape" Else _
                If udtCount.SleeveCuff Then gsCurrentNav = "Sleeve Cuff" Else If udtCount.SleevePlacket Then gsCurrentNav = "Sleeve Placket" Else _
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Sleeve Hemline Shape leaves the cuff and placket as the only sleeve pages.
            Case "Sleeve Hemline Shape"
                ' Example: SleeveCuff 0, SleevePlacket 1 gives Sleeve Placket.
                If udtCount.SleeveCuff Then gsCurrentNav = "Sleeve Cuff" Else If udtCount.SleevePlacket Then gsCurrentNav = "Sleeve Placket" Else _
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Sleeve Cuff is followed by Sleeve Placket whenever that count is nonzero.
            Case "Sleeve Cuff"
                ' With the placket count zero, the collar pages are next in the same order as from
                ' Sleeve Placket.
                If udtCount.SleevePlacket Then gsCurrentNav = "Sleeve Placket" Else _
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Sleeve Placket is the last sleeve page, so the chain starts at the collar.
            Case "Sleeve Placket"
                ' Collar Roll Type, Shawl Collar Style and Lapel Style are tested here even when
                ' the Collar Style count is zero. Chains from before the sleeve stage test only
                ' Collar Style and go from it straight to Dress Skirt Style, so they skip these
                ' three pages.
                If udtCount.CollarStyle Then gsCurrentNav = "Collar Style" Else If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Collar Style leads into its sub-pages: roll type, then shawl, then lapel.
            Case "Collar Style"
                ' Example: CollarRollType 0, CollarShawlType 1 gives Shawl Collar Style, and the
                ' shared case below then goes to the skirt items.
                If udtCount.CollarRollType Then gsCurrentNav = "Collar Roll Type" Else If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Shawl and lapel stay in play here, with shawl tested first.
            Case "Collar Roll Type"
                ' After Collar Roll Type, Shawl Collar Style or Lapel Style follows when its count is set.
                If udtCount.CollarShawlType Then gsCurrentNav = "Shawl Collar Style" Else _
                If udtCount.CollarLapelStyle Then gsCurrentNav = "Lapel Style" Else If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Shawl Collar Style and Lapel Style share one rule that leads straight to the skirt
            ' items. So when both counts are nonzero, Lapel Style is not visited after Shawl
            ' Collar Style.
            Case "Shawl Collar Style", "Lapel Style"
                ' Example: LStyle 0, HemlineSweep 0, HemShape 1 gives Hem Shape.
                If udtCount.LStyle Then gsCurrentNav = "Dress Skirt Style" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Dress Skirt Style picks a sub-page from the skirt style name, not from a count.
            Case "Dress Skirt Style"
                ' The first exact name match sets its sub-page. A style name with no test here, or
                ' an empty one, goes directly to the hemline items below. Number of Chevrons has
                ' no Case of its own, so the next call made on it falls to Case Else.
                If udtStyleText.LStyle = "Gored" Then gsCurrentNav = "Number of Gores" Else _
                If udtStyleText.LStyle = "Yoked" Then gsCurrentNav = "Skirt Yoke Style" Else _
                If udtStyleText.LStyle = "Tiered" Then gsCurrentNav = "Number of Tiers" Else _
                If udtStyleText.LStyle = "Chevron" Then gsCurrentNav = "Number of Chevrons" Else _
                If udtStyleText.LStyle = "Flounced" Then gsCurrentNav = "Number of Flounces" Else _
                If udtStyleText.LStyle = "Inset Hem" Then gsCurrentNav = "Inset Hem Style" Else _
                If udtStyleText.LStyle = "Wrap" Then gsCurrentNav = "Skirt Wrap Shape" Else _
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Skirt Wrap Shape and the other skirt sub-pages below all continue with hemline
            ' sweep, hem shape, treatment, train, pleats and skirt length.
            Case "Skirt Wrap Shape"
                ' Example: HemlineSweep 0, HemShape 2 gives Hem Shape.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Number of Gores picks up at Hemline Sweep, the same as every other skirt sub-page.
            Case "Number of Gores"
                ' Example: every hem and train count 0, Pleats 1 gives Pleats.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Skirt Yoke Style uses the same continuation as Number of Gores.
            Case "Skirt Yoke Style"
                ' Example: all counts in this chain zero ends the path, disabling navNext and
                ' enabling navDraft.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Number of Tiers continues with the hemline items like the other skirt sub-pages.
            Case "Number of Tiers"
                ' Hemline Treatment needs both its count and a chosen hem shape of 1; with any
                ' other hem shape value it is skipped even when treatments exist.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Number of Flounces continues with the hemline items like the other skirt sub-pages.
            Case "Number of Flounces"
                ' Example: HemlineSweep 1 gives Hemline Sweep whatever the later counts are.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Inset Hem Style is the last skirt sub-page case, with the same continuation.
            Case "Inset Hem Style"
                ' Example: HemlineSweep 0, HemShape 0, HemlineTreatment 1 with chosen hem shape 1
                ' gives Hemline Treatment.
                If udtCount.HemlineSweep Then gsCurrentNav = "Hemline Sweep" Else If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Hemline Sweep is followed by Hem Shape whenever that count is nonzero.
            Case "Hemline Sweep"
                ' With the hem shape count zero, treatment still depends on the chosen hem shape
                ' value, which may be left over from an earlier choice.
                If udtCount.HemShape Then gsCurrentNav = "Hem Shape" Else _
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Hem Shape leads to Hemline Treatment only for a chosen hem shape of 1.
            Case "Hem Shape"
                ' Example: chosen hem shape 2 skips treatment; TrainStyle 1 then gives Train
                ' Style.
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then gsCurrentNav = "Hemline Treatment" Else _
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Hemline Treatment leaves train, pleats and skirt length as the remaining pages.
            Case "Hemline Treatment"
                ' Example: TrainStyle 0, Pleats 0, SkirtLenOption 0 ends the path here.
                If udtCount.TrainStyle Then gsCurrentNav = "Train Style" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Train Style uses the chosen train value, not a count, to decide whether Train Waist
            ' follows.
            Case "Train Style"
                ' Train Waist is shown only when the chosen value is greater than 0; 0 or a
                ' negative value skips it. Example: TrainStyle 0, Pleats 0, SkirtLenOption 1 gives
                ' Skirt Length.
                If udtStyle.TrainStyle > 0 Then gsCurrentNav = "Train Waist" Else If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Train Waist is reached only through the Train Style case in this procedure.
            Case "Train Waist"
                ' Example: Pleats 0 and SkirtLenOption 2 gives Skirt Length.
                If udtCount.Pleats Then gsCurrentNav = "Pleats" Else If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Pleats leaves only the skirt length page.
            Case "Pleats"
                ' With a zero skirt length count, the path ends here.
                If udtCount.SkirtLenOption Then gsCurrentNav = "Skirt Length" Else _
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Skirt Length is the final option page, so leaving it always ends the path.
            Case "Skirt Length"
                ' navNext is disabled and navDraft enabled at every end of path, so the final page
                ' always leaves the same button states.
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
            ' Also covers Integrated Pocket itself, so a repeat call at the end keeps the page
            ' there.
            Case Else 'at this point, has no more style or sub-style elements
                ' A repeat call here also re-applies the button states, so it leaves the end state
                ' unchanged.
                gsCurrentNav = "Integrated Pocket" : navNext.Enabled = False : navDraft.Enabled = True
        End Select
        ' gsPreviousNav receives the page just chosen, not the page that was current on entry, so
        ' after the call both globals hold the same name.
        gsPreviousNav = gsCurrentNav
        ' Stores the new page at index giNavFlag. This procedure never changes giNavFlag, so calls
        ' made without moving it overwrite the same slot. An index outside the array bounds throws
        ' into the Catch below, after both globals are already updated.
        giNavigation(giNavFlag) = gsPreviousNav

    Catch ex As Exception
        ' Reflection gives the running procedure's name, so the error report names it without a
        ' hard-coded string.
        Dim stMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        ' Nothing is rethrown, so the caller carries on with whatever gsCurrentNav and the button
        ' states held when the failure happened.
        Call GeneralError(stMethodName, ex)
    End Try
End Sub

End Module
