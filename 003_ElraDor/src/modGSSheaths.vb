''' <summary>
''' Builds the guide sheet steps for sheath-style garments and related pieces: slips, a chemise,
''' robes, a crossover and an apron. Each Friend Sub first adds one to the shared giStepCounter and
''' sets a step title. It then writes a divider and the title, followed by one or more numbered
''' lists, each opened by SetListCounter(True, sColSpan, ...) and closed by CreateNumberedList. Most
''' subs end with illustrations whose paths start with udtImagePath.GuideSheets. List text
''' accumulates in the ByRef sBodyText, while the divider and image calls take no body text
''' argument. The module-level fields are scratch values that each call overwrites, and a few subs
''' branch on udtSetting.YokeGathers, udtStyle closures or the waist fit.
''' </summary>
Module modGSSheaths

    ''' <summary>
    ''' Holds the path of the illustration being placed; every sub assigns it just before each
    ''' PlaceImageWithCaptionAbove call, so no value carries meaning between calls.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Set at the top of every sub and passed to InsertStepTitle; the value from an earlier sub is
    ''' always replaced before use.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call in this module; being ReadOnly, every
    ''' numbered list here gets the same span of "3".
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Suffix returned by GetGSWaistFit, read only by SewCrossover to choose its illustration file
    ''' name; it keeps the last value between calls.
    ''' </summary>
    Private sWaistFit As String = ""

    '******************************************************************************
    'Purpose: Tasks performed to sew a Bias Cut Slip
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewBiasCutSlip(ByRef sBodyText As String)

        ' The shared step counter is raised before anything for this step is written, so code that
        ' reads giStepCounter during the title and list calls sees a count that already includes
        ' this step.
        giStepCounter = giStepCounter + 1

        ' Fixed title text; SewPinaforeApron is the one sub here that builds its title from style
        ' data instead.
        sStepTitle = "Sew Bias Cut Slip"

        '   Insert Image Divider
        InsertImageDivider()

        '   Insert Step Title
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list 
        SetListCounter(True, sColSpan, sBodyText)

        '   Add number List Steps
        AppendListItem("With RIGHT sides together stitch the bodice upper fronts to the bodice front matching the seam lines and marking symbols.", sBodyText)
        ' Items are numbered in the order they are appended, so moving a line here renumbers every
        ' item below it on the sheet.
        AppendListItem("With RIGHT sides together stitch the bodice upper backs to the bodice back matching the seam lines and marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowances and finish the raw edges as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and finish the raw edges as desired.", sBodyText)
        AppendListItem("Clean finish the raw edges of the upper bodices.", sBodyText)
        ' Last item before the list is closed; items appended after CreateNumberedList would fall
        ' outside this numbered list.
        AppendListItem("Make and attach the straps or attach purchased straps or ribbon.", sBodyText)

        '   Build numbered list and end
        CreateNumberedList(sBodyText)

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "SHEATHS\BiasCutSlip1.png"
        ' The illustrations come after the closed list; this slip passes no caption text for
        ' either image.
        PlaceImageWithCaptionAbove(sImageName, "")
        ' A divider separates the two images, but none follows the last one; the next step's own
        ' leading InsertImageDivider provides that separation.
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "SHEATHS\BiasCutSlip2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    '******************************************************************************
    'Purpose: Tasks performed to sew a Chemise Reine
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewChemiseReine(ByRef sBodyText As String)

        ' Same ordering as the other subs: counter, then title, then divider, then title output.
        giStepCounter = giStepCounter + 1

        sStepTitle = "Sew Chemise Reine"

        '   Insert Image Divider
        InsertImageDivider()

        '   Insert Step Title
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list
        InsertStepLabel("Finish the Back Neck Edge", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Fold the back binding to the inside along one long seam line and press.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the top back of the chemise between the circle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the remaining raw edge of the back binding along the seam line between the FILLED circle markings and pull up the basting stitches to gather the back to fit the binding.", sBodyText)
        AppendListItem("Stitch along the seamline to secure.", sBodyText)
        AppendListItem("Clip the seam allowances at the FILLED circle markings to but not through the stitching line.", sBodyText)
        AppendListItem("Trim the seam allowances between the FILLED circle markings.", sBodyText)
        AppendListItem("Fold the back binding to the inside along the seam and press.  Stitch in place.", sBodyText)
        ' Closes the back-neck list before the next label is written; skipping this would merge
        ' the two sub-steps into one list.
        CreateNumberedList(sBodyText)

        '   Add number list
        InsertStepLabel("Attach the Shoulder Straps", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the shoulder strap facings to the shoulder straps matching the raw edges.", sBodyText)
        AppendListItem("Stitch along the straight seamline from raw edge to raw edge.", sBodyText)
        AppendListItem("Trim the seams and turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the shoulder straps for each armhole to the chemise matching the marking symbols.  The finished side is the neck edge.  The remaining raw edge completes the armhole.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)


        '   Add number list
        InsertStepLabel("Complete the Chemise", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' The three bias strips cut here feed the neckline and two casing items below, and the
        ' drawstring item later refers back to "all three casings".
        AppendListItem("Cut three strips of bias binding to fit the neckline edge and two marked casing lines.", sBodyText)
        AppendListItem("Turn the all short raw edges to the inside along the seam line and press.  Stitch to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, attach bias binding along the remaining raw edges of the neckline stopping 1/2 inch in from the center front seam line.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the bias tape to the inside along the seam line, press, and stitch to secure.", sBodyText)
        AppendListItem("Attach bias tape along both marked casing lines stopping 1/2 inch in from the center front seam line.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the chemise along the center front seam from the hemline to the rectangle marking.", sBodyText)
        AppendListItem("Finish the seam as desired.", sBodyText)
        AppendListItem("Clean finish the center front above the rectangle marking making certain not to catch the drawstring casings.", sBodyText)
        AppendListItem("Insert drawstring into all three casings.", sBodyText)
        AppendListItem("Clean finish the hemline.", sBodyText)
        CreateNumberedList(sBodyText)

        '   Add number list 
        InsertStepLabel("Attach the Sleeves", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' SetUnitTextPositions receives two spellings of the same measurement; which one ends up
        ' in the sentence is decided inside that function, so both arguments must describe the
        ' same distance.
        AppendListItem("Baste two rows of ease stitches along the straight top sleeve seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Attach a strip of bias tape along the marked casing.", sBodyText)
        AppendListItem("With RIGHT sides together, attach bias binding along the bottom curved edge of the sleeve.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the bias tape to the inside along the seam line, press, and stitch to create a casing.", sBodyText)
        AppendListItem("Insert elastic into each casing and pull up as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch sleeve underarm seams catching the ends of the elastic in the stitching.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armholem matching the markings on the shoulder straps.", sBodyText)
        AppendListItem("Pull up the basting stitches to fit making certain to distribute the gathers on the shoulder strap only.  The sleeve should be flat along the curved armhole of the chemise.", sBodyText)
        AppendListItem("Stitch around the sleeve.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' Last of the four lists; all step text is written before any of the chemise images is
        ' placed.
        CreateNumberedList(sBodyText)

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine1.png"
        ' The eight images follow in file-number order (1 through 8), each followed by a divider
        ' except the last.
        PlaceImageWithCaptionAbove(sImageName, "Make Binding and Straps")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine2.png"
        PlaceImageWithCaptionAbove(sImageName, "Baste Back")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine3.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Binding")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine4.png"
        PlaceImageWithCaptionAbove(sImageName, "Finish Binding")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine5.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Straps")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine6.png"
        PlaceImageWithCaptionAbove(sImageName, "Complete the Gown")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine7.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Sleeves")
        InsertImageDivider()

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18THChemiseReine8.png"
        ' The final image has no trailing divider, matching the pattern where the next step opens
        ' with its own.
        PlaceImageWithCaptionAbove(sImageName, "Attach Sleeves")

    End Sub

    '******************************************************************************
    'Purpose: Print Sew Pleated Sheath guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewPleatedSheath(ByRef sBodyText As String)

        ' Uses the compound += form, which has the same effect as the longer form in the subs
        ' above.
        giStepCounter += 1
        sStepTitle = "Sew Pleated Sheath"

        'Insert Image Divider
        InsertImageDivider()

        'Insert Step Label
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)
        ' The whole pleated sheath is one list of eight items with no sub-labels.
        AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
        AppendListItem("Stitch along the pleat marking closest to the center front from the neckline to the empty circle marking.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam open.  The center front seam will be the center of one pleat.", sBodyText)
        ' The center front seam already forms one pleat, so this item covers the remaining four;
        ' the text assumes five pleats in total.
        AppendListItem("To complete the remaining four pleats, one by one, fold each pleat along the red center line matching the outer lines and the empty circle markings.", sBodyText)
        AppendListItem("Stitch the pleat from the neckline to the empty circle marking.", sBodyText)
        AppendListItem("After stitching all of the pleats, open out the front and press the center front seam such that the center front stitching line is matched with the stitching of the pleat closest to it.", sBodyText)
        AppendListItem("Press the remaining pleats toward center front.", sBodyText)
        AppendListItem("Baste across the neckline to hold the pleats in place.", sBodyText)


        '   Build numbered list
        CreateNumberedList(sBodyText)


        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\PleatedSheath.png"
        ' Single illustration placed after the list, with no caption text and no trailing divider.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '******************************************************************************
    'Purpose: Print Sew Inset Yoke guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewInsetYoke(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Inset Yoke"

        'Insert Image Divider
        InsertImageDivider()

        'Insert Step Label
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)
        ' Reinforcement distance goes through SetUnitTextPositions, so the displayed measurement
        ' follows the same rule as the other measured items.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the inside points on the sheath front.", sBodyText)


        AppendListItem("Clip just to the stitching at the point.", sBodyText)
        ' The ease-stitch item appears only when YokeGathers is greater than zero, so a zero or
        ' negative setting drops it. With gathers the list has nine items, and without them seven,
        ' so the numbers of the later items shift.
        If udtSetting.YokeGathers > 0 Then AppendListItem("Baste two rows of ease stitches along the bodice yoke line.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)

        AppendListItem("With RIGHT sides together, pin the inset yoke to the front matching the marking symbols and center fronts.", sBodyText)
        AppendListItem("Spread the clipped sections apart and pivot the yoke as shown.", sBodyText)
        ' Tied to the same YokeGathers test as the ease-stitch item above; keeping the two
        ' conditions identical ensures the basting is never pulled up unless it was first sewn.
        If udtSetting.YokeGathers > 0 Then AppendListItem("Pull up the basting stitches to gather the bodice front to match the yoke and distribute the fullness evenly.", sBodyText)
        AppendListItem("Stitch the inset yoke to the bodice front pivoting at the corners.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Press the seam allowances toward the yoke.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Illustration
        If udtSetting.YokeGathers > 0 Then
            ' The illustration follows the same YokeGathers > 0 test as the list, so the gathered
            ' picture only accompanies the version of the text that includes gathering.
            sImageName = udtImagePath.GuideSheets & "SHEATHS\InsetYokeSheathGathered.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            ' A YokeGathers of zero or less falls through to the plain inset yoke picture.
            sImageName = udtImagePath.GuideSheets & "SHEATHS\InsetYokeSheath.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    '******************************************************************************
    'Purpose: Print Sew Belted Sheath guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewBeltedSheath(ByRef sBodyText As String)

        ' The belted sheath is a single unlabelled list of ten items followed by one image.
        giStepCounter += 1
        sStepTitle = "Sew Belted Sheath"

        '   Insert Image Divider
        InsertImageDivider()

        '   Insert Step Label
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front belt to the back belts at the sides.  Repeat for the belt facing.", sBodyText)
        AppendListItem("Trim the seam allowances and press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the belt facing to the belt leaving an opening for turning.", sBodyText)
        ' Same measurement pair as the inset yoke reinforcement, routed through
        ' SetUnitTextPositions.
        AppendListItem("Reinforce the inward corner of the belt by stitching over the previous stitching " & SetUnitTextPositions("1", "2.5") & " on each side of the corner.", sBodyText)
        AppendListItem("Clip to the stitching.", sBodyText)
        AppendListItem("Grade the seam allowances and cut the corners diagonally.", sBodyText)
        AppendListItem("Turn the belt right side out pulling out the corners to square them and press.", sBodyText)
        AppendListItem("Slipstitch the opening edges.", sBodyText)
        ' The belt is placed relative to the vee neck point, so these steps assume a vee neckline
        ' on the garment.
        AppendListItem("Position the belt at center front at the point of the vee neck.", sBodyText)
        AppendListItem("Topstitch the belt in place creating a diamond shape on the front belt.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)


        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\BeltedSheath.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '******************************************************************************
    'Purpose: Tasks performed to sew a strapless sheath lining
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewStraplessSheathLining(ByRef sBodyText As String)

        ' Here the title is set before the counter is raised; no output happens between the two
        ' lines, so the order makes no difference.
        sStepTitle = "Sew Strapless Sheath"
        giStepCounter += 1

        '   Insert Image Divider
        InsertImageDivider()
        '   Insert Step Title
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add Substep Title
        InsertStepLabel("Make Lining", sBodyText)

        ' The note is written after the "Make Lining" label and before that sub-step's numbered
        ' list opens.
        InsertNote("If applying boning, choose a seam finish that allows the seams to be pressed open.", sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)
        ' The two sentences are joined into one list item, so they share a single number.
        AppendListItem("Baste or iron on interlining to the WRONG side of each front, side front, back, and side back lining." &
                        " If using iron-on interlining, trim the seam allowances of the interlining before applying to the lining.", sBodyText)
        AppendListItem("Complete the lining in the same manner as the front and back for the dress.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired, and press.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Add Substep Title
        InsertStepLabel("Apply Boning - Optional", sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Press all lining seam allowances open.", sBodyText)
        AppendListItem("For each bodice lining seam, cut boning the length of the seams between upper and lower seamlines.", sBodyText)
        AppendListItem("Cut boning for center front or center back when there is no seam and no closure.", sBodyText)
        ' The trim distance passes through SetUnitTextPositions like the other measurements in
        ' this module.
        AppendListItem("Slip the casing back and trim " &
                       SetUnitTextPositions("1/4", "0.6") & " from each end of the boning.", sBodyText)
        AppendListItem("Position each boning over the center of the seam and stitch close to both edges of the boning using a zipper foot.", sBodyText)
        AppendListItem("Also position and stitch boning over the center front or center back when there is no seam and no closure.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Add Substep Title
        InsertStepLabel("Attach Lining", sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)

        'Front Closure
        Select Case udtStyle.UClosure
            ' Front and back closures are tested separately, and both append to the one list
            ' opened above. When both sides match, their two sets of lining steps appear one after
            ' the other in that list, except that the plain set is written only once. A closure
            ' value not listed in a Select adds nothing for that
            ' side. If neither side matches, the list is closed with no items.
            Case eClosureType.Hook_and_Bar,
                 eClosureType.Hook_and_Eye,
                 eClosureType.Lacing,
                 eClosureType.Zipper_Standard
                ' Hook and bar, hook and eye, lacing and standard zipper fronts all get the
                ' version that also pins and stitches down the center front seam to the hem.
                AppendListItem("With RIGHT sides together, pin the lining to the strapless dress around the upper seam as shown.  Pin the lining along the center front seam as well.", sBodyText)
                AppendListItem("Stitch the linings to the garment around the upper seam and down the center front seams to the hem.", sBodyText)
                AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the lining seam.", sBodyText)
                AppendListItem("Press both seam allowances toward the lining and understitch close to the seam line though the lining and both seam allowances.", sBodyText)
                AppendListItem("Turn the linings/lining to the inside of the garment and tack in place.", sBodyText)
            Case eClosureType.Self_Fabric_Ties,
                 eClosureType.None
                ' Ties or no front closure give the upper-seam-only version of the same five
                ' steps.
                AppendListItem("With RIGHT sides together, pin the lining to the strapless dress around the upper seam as shown.", sBodyText)
                AppendListItem("Stitch the linings to the garment as shown.", sBodyText)
                AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the lining seam.", sBodyText)
                AppendListItem("Press both seam allowances toward the lining and understitch close to the seam line though the lining and both seam allowances.", sBodyText)
                AppendListItem("Turn the linings/lining to the inside of the garment and tack in place.", sBodyText)
        End Select

        'Back Closure
        Select Case udtStyle.BClosure
            ' A back zipper or back lacing adds the center-back version. For example, with
            ' UClosure None and BClosure Lacing, the list gets the five plain items followed by
            ' the five center-back items, ten items in all.
            Case eClosureType.Zipper_Standard,
                 eClosureType.Lacing
                AppendListItem("With RIGHT sides together, pin the lining to the strapless dress around the upper seam as shown.  Pin the lining along the center back seam as well.", sBodyText)
                AppendListItem("Stitch the linings to the garment around the upper seam and down the center back seams to the hem.", sBodyText)
                AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the lining seam.", sBodyText)
                AppendListItem("Press both seam allowances toward the lining and understitch close to the seam line though the lining and both seam allowances.", sBodyText)
                AppendListItem("Turn the linings/lining to the inside of the garment and tack in place.", sBodyText)
            Case eClosureType.None
                ' The plain set is skipped here when the front branch has already written it. For
                ' example, with UClosure Zipper_Standard and BClosure None, the list holds the
                ' five center-front items plus these five plain items. With UClosure None, it
                ' holds only the five from the front branch.
                If udtStyle.UClosure <> eClosureType.Self_Fabric_Ties AndAlso udtStyle.UClosure <> eClosureType.None Then
                    AppendListItem("With RIGHT sides together, pin the lining to the strapless dress around the upper seam as shown.", sBodyText)
                    AppendListItem("Stitch the linings to the garment as shown.", sBodyText)
                    AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the lining seam.", sBodyText)
                    AppendListItem("Press both seam allowances toward the lining and understitch close to the seam line though the lining and both seam allowances.", sBodyText)
                    AppendListItem("Turn the linings/lining to the inside of the garment and tack in place.", sBodyText)
                End If
        End Select

        '   Build numbered list
        CreateNumberedList(sBodyText)


        '   Display Strapless Neckline Finish
        StraplessFacingPics()


    End Sub

    '******************************************************************************
    'Purpose: Print Sew Kimono Robe guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewKimonoRobe(ByRef sBodyText As String)

        ' The kimono robe has two labelled lists with illustrations between them, so pictures and
        ' text alternate within this one step.
        giStepCounter += 1
        sStepTitle = "Sew Kimono Robe"

        '   Insert Image Divider
        InsertImageDivider()

        '   Insert Step Label
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number List
        InsertStepLabel("Sew Shoulders, Sleeves, and Sideseams", sBodyText)
        ' Opens the first list right after its label; it is closed before the first three images
        ' are placed.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the sleeves to the front and back matching the shoulder seams and marking symbols.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front to the back along the shoulder and sleeve seams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Open out the sleeves.  Stitch reinforcement stitches between the notches on the sleeve hem. Clip the seam allowances at the notches on the front and back sleeve hem.", sBodyText)
        AppendListItem("Clean finish the sleeve hem between the notches.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front to the back along the sideseams and sleeve underarm seams leaving the front and back open at the sideseams between the notches.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.  Clean finish the openings at the sideseams between the notches.", sBodyText)
        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\KimonoRobe1.png"
        ' The first three images belong to the shoulder, sleeve and sideseam sub-step and are
        ' placed before the collar label is written.
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\KimonoRobe2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\KimonoRobe3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' A divider follows the third image because the collar label comes next within the same
        ' step rather than a new step.
        InsertImageDivider()

        '   Insert Step Label
        InsertStepLabel("Attach the Collar", sBodyText)

        '   Add number List
        SetListCounter(True, sColSpan, sBodyText)
        ' The collar list starts a new numbered list, so its numbering begins again instead of
        ' continuing from the first list.
        AppendListItem("Interface two collar sections, if desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch two collar sections along the center back seam.", sBodyText)
        AppendListItem("Press the seam open.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the collar to the collar facing and stitch around the long outside edge and the two short edges.", sBodyText)
        AppendListItem("Cut the corners diagonally and trim the seams and turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the collar to the garment along the front and back necklines matching the circle markings and center back.", sBodyText)
        AppendListItem("Stitch the collar to the garment leaving an opening between the two circle markings on the front neckline.", sBodyText)
        AppendListItem("Clip the seam allowance to the stitching line at each circle marking on the front neckline.  Clean finish the seam allowances of the opening between the two circle markings.", sBodyText)
        AppendListItem("Press the collar out and the seam allowances toward the front.", sBodyText)
        AppendListItem("Cover the raw edges with bias tape or finish as desired.", sBodyText)
        AppendListItem("Clean finish the lower center front below the collar and the hemline or apply decorative trim as desired.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\KimonoRobe4.png"
        ' The last two images illustrate the collar steps; only the final one lacks a trailing
        ' divider.
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        '   Illustration
        sImageName = udtImagePath.GuideSheets & "SHEATHS\KimonoRobe5.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '******************************************************************************
    'Purpose: Print Sew Crossover guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewCrossover(ByRef sBodyText As String)

        giStepCounter += 1

        ' The waist fit is looked up right after the title is set, before any output; only the
        ' image path below uses it.
        sStepTitle = "Sew Crossover"

        '   Get Waist Fit
        sWaistFit = GetGSWaistFit()

        '   Insert Image Divider
        InsertImageDivider()

        '   Insert Step Title
        InsertStepTitle(sStepTitle, sBodyText)

        '   Add number list steps
        SetListCounter(True, sColSpan, sBodyText)

        ' This list has three items and the same text for every waist fit.
        AppendListItem("Clean finish the front and back necklines.", sBodyText)
        AppendListItem("With RIGHT sides together, lap the right FRONT over the left FRONT and baste along the sideseam.", sBodyText)
        AppendListItem("With RIGHT sides together, lap the right BACK over the left BACK and baste along the sideseam.", sBodyText)

        '   Build numbered list
        CreateNumberedList(sBodyText)

        '   Place Image
        sImageName = udtImagePath.GuideSheets & "SHIRTS\Crossover" & sWaistFit & ".png"
        ' The file name is "Crossover" with sWaistFit inserted before ".png", under the SHIRTS
        ' folder rather than SHEATHS, so only the picture changes with waist fit.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the Asian sheath step: counter, divider, title, a label call, a two-item list and one
    ''' image, in the same order as the other subs.
    ''' </summary>
    Friend Sub SewAsianSheath(ByRef sBodyText As String)
        giStepCounter += 1

        sStepTitle = "Sew Asian Sheath"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' InsertStepLabel is called with empty text here before the list opens, as in
        ' SewPinaforeApron; the other subs either pass real label text or skip this call.
        InsertStepLabel("", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the left front to the right front matching seam lines as shown and stitch along the seam line.", sBodyText)
        AppendListItem("Trim the seams and press up.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHEATHS\Asian.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '******************************************************************************
    'Purpose: Print Sew Pinafore Apron guide sheet tasks
    'Outputs: Garment level guide sheet tasks
    '******************************************************************************
    Friend Sub SewPinaforeApron(ByRef sBodyText As String)
        giStepCounter += 1

        ' The title is "Sew " followed by udtStyleText.UStyle, so the heading follows the selected
        ' style's name instead of fixed text.
        sStepTitle = "Sew " & udtStyleText.UStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("", sBodyText)
        ' The whole apron is one numbered list of forty-two items with no sub-labels, so any
        ' inserted or removed item renumbers everything after it.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin the bib fronts and bib backs at the shoulder seams matching the filled rectangle markings and stitch to form two separate bibs.", sBodyText)
        AppendListItem("With WRONG sides together, fold the bib ruffles in half lengthwise and press.", sBodyText)
        AppendListItem("Stitch a row of basting stitches along the raw edge of each bib ruffle.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the ruffles to left and right sideseams of the one bib matching the filled circle and filled rectangle markings.", sBodyText)
        AppendListItem("Pull the basting stitches to evenly gather the ruffles.  Pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, lay the one bib on top of the other bib matching the raw edges and markings.", sBodyText)
        AppendListItem("Stitch sideseams, necklines and center backs together leaving the waistline open and being careful not to catch the ruffles.", sBodyText)
        AppendListItem("Trim the seams and clip the corners and turn the bib right side out.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the two pocket ruffles in half lengthwise and stitch both short ends on each ruffle.", sBodyText)
        AppendListItem("Trim the seams and turn the pocket ruffles right side out and press.", sBodyText)
        AppendListItem("Stitch a row of basting stitches along the raw edge of each pocket ruffle.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the pocket ruffles to the bottom on two pocket pieces matching the raw edges.", sBodyText)
        AppendListItem("Pull the basting stitches to evenly gather the ruffles to match the pocket.  Pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the other pocket pieces on top of each ruffled pocket matching the raw edges and markings.", sBodyText)
        AppendListItem("Stitch three sides of each pocket leaving the side open between the rectangle markings and being certain not to catch the ruffles.", sBodyText)
        AppendListItem("Trim the seams, clip the corners, and turn the pockets right side out and press.", sBodyText)
        ' The skirt work begins here after the bib and pockets, because the later pinning items
        ' rely on the finished pockets and bib.
        AppendListItem("Clean finish and hem the center back seams of the each skirt side.", sBodyText)
        AppendListItem("Run a row of basting stitches between the X markings on the top of each skirt side.", sBodyText)
        AppendListItem("With RIGHT sides together, pin each pocket to the skirt front matching the raw edges and rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the skirt side fronts to the left and right sides of the skirt front sandwiching the pockets and matching the raw edges and rectangle markings.", sBodyText)
        AppendListItem("Stitch the seams, clean finish the seams and press the seams toward the front of the apron.  Press the ruffles of the pockets toward the bottom of the skirt.", sBodyText)
        AppendListItem("Lay the apron flat and match the rectangle markings on the skirt sides with the rectangle markings on the pockets and pin.", sBodyText)
        AppendListItem("Top stitch the pockets to each skirt side front around the side and bottom of the pocket.", sBodyText)
        AppendListItem("With the WRONG sides together, pin the bottom raw edges of the bib front to the top raw edges of the skirt front matching the centers and filled circle markings and baste in place.", sBodyText)
        AppendListItem("With the WRONG sides together, pin the bottom raw edges of the each bib back to the top raw edges of the skirt sides matching the centers and  circle markings and baste in place.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise and stitch around the waistband from each short end to the circle marking leaving the seam open between the two circle markings", sBodyText)
        AppendListItem("Trim and clip the seams at the circle markings and turn the waistband right side out.", sBodyText)
        AppendListItem("Fold one raw edge of the waistband inside along the seamline between the two circle markings and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the waistline of the apron skirt matching the raw edges and the circle and filled circle markings markings and stitch.", sBodyText)
        AppendListItem("Pull the basting stitches up and evenly gather the skirt sides to fit the waistband between the filled circle markings.  Pin and stitch.", sBodyText)
        AppendListItem("Trim the seam and press inside the waistband.", sBodyText)
        AppendListItem("Place the folded edge of the waistband seamline along the skirt seamline and slip stitch in place.", sBodyText)
        AppendListItem("Press the bib front and back up.", sBodyText)
        ' The bib back closes with a button regardless of any closure setting; no style data is
        ' consulted in this sub apart from the title.
        AppendListItem("Sew a button and buttonhole at the top of the bib back to close it.", sBodyText)
        AppendListItem("With RIGHT sides together, pin one short end of each skirt ruffle together and stitch.", sBodyText)
        AppendListItem("Press the seam open.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the skirt ruffle in half lengthwise and stitch both short ends.", sBodyText)
        AppendListItem("Trim the seams and turn the ruffle right side out and press.", sBodyText)
        AppendListItem("Run a row of gathering stitches along the entire raw edge of the ruffle.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the skirt ruffle to the skirt hemline matching the raw edges and and center backs.", sBodyText)
        AppendListItem("Pull the basting stitches to evenly gather the ruffle to fit the skirt hem.  Pin and stitch.", sBodyText)
        AppendListItem("Trim and finish the seam and press up toward the skirt.", sBodyText)
        ' The apron step ends with the list and places no illustration, so no image path is set
        ' during this call.
        CreateNumberedList(sBodyText)
    End Sub
End Module
