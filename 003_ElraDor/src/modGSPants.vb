''' <summary>
''' Writes the pants construction steps of a guide sheet. Each Friend Sub is one step: it raises
''' giStepCounter, calls InsertImageDivider, and passes a title to InsertStepTitle. It then writes
''' one or more numbered lists into the caller's sBodyText, and places pictures whose paths start
''' with udtImagePath.GuideSheets. Every list in this module is built the same way: SetListCounter
''' is called with True and sColSpan, then AppendListItem once per instruction, then
''' CreateNumberedList after the last item. The module-level title and image-name fields are shared
''' scratch state that each Sub overwrites before reading. SewBriefs and SewSkortPanel pick both
''' their text and their pictures from the style's closure code, and also from the zipper type and
''' seamed-waist flag or the skirt wrap shape.
''' </summary>
Module modGSPants
    ''' <summary>
    ''' Shared scratch title; each Sub assigns it just before passing it to InsertStepTitle, so no
    ''' title carries over from the previous step.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Path for single pictures; it is reassigned before each PlaceImageWithCaptionAbove call, so
    ''' every call sees the path built just above it.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' sImageName1 to sImageName3 hold the paths for picture rows in SewBriefs and SewSkortPanel.
    ''' Each branch assigns every path it reads earlier in the same branch, so a path left by an
    ''' earlier call never reaches a picture call.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    Private iZipLocation As Integer = 0
    ''' <summary>
    ''' Column span given as the second argument of every SetListCounter call in this module; it is
    ''' held as text and is ReadOnly, so all lists here receive the same value.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Writes the belt-loop step as three labelled lists (making the loops, fixing them to the
    ''' waistband, fixing them to the garment), followed by one picture from the GENERAL folder.
    ''' </summary>
    Friend Sub SewBeltLoops(ByRef sBodyText As String)
        ' Raised before any output, so code that reads giStepCounter while this step is written
        ' sees the raised value; every Sub in the module raises it exactly once per call, whatever
        ' branch runs.
        giStepCounter += 1
        sStepTitle = "Sew Belt Loops"
        'Start Step 1 Sew Belt Loops
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make the Belt Loops", sBodyText)
        ' Each label gets its own list: SetListCounter opens it and CreateNumberedList is called
        ' after its last item, before the next label is inserted.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the belt loops in half lengthwise and stitch along the seamline. ", sBodyText)
        AppendListItem("Trim the seam allowances and turn right side out and press.", sBodyText)
        AppendListItem("Stitch close to the edge on each side.", sBodyText)
        AppendListItem("Cut the belt loops into 7 equal pieces at the markings.", sBodyText)
        AppendListItem("Serge or overcast the raw edges on both short ends.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Second list of the step; it is opened again with SetListCounter rather than continuing
        ' the first, so its three items are grouped under this label only.
        InsertStepLabel("Attach Belt Loops to Waistband", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("On each belt loop, fold the seam allowance under on each short end and press.", sBodyText)
        AppendListItem("On the RIGHT side of the waistband, position the belt loop with the folded edge at the foldline of the waistband at each diamond marking.", sBodyText)
        AppendListItem("Stitch with a zig zag stitch or bar tack across the folded edge to secure each belt loop.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Attach Belt Loops to Garment", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("After completing the waistband, pin the remaining folded edge of each belt loop to the garment and stitch with a zig zag stitch or bar tack across the end.", sBodyText)
        ' SetUnitTextPositions receives two measurement strings, one written as a fraction and one
        ' as a decimal, and the text it returns is spliced into the sentence; the chevron, hiking,
        ' tiered and tights steps use the same pattern.
        AppendListItem("The folded edge of the belt loop should be about " & SetUnitTextPositions("1/2", "1.25") & " below the waistline seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Picture paths are GuideSheets followed by a relative folder and file name with
        ' backslashes; the pictures are placed after the lists and take no sBodyText argument.
        sImageName = udtImagePath.GuideSheets & "GENERAL\BeltLoops.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the bike-pants padding step as one six-item list and one picture; no label is
    ''' inserted, so the list follows the title directly.
    ''' </summary>
    Friend Sub SewBikePantPadding(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Bike Pants Padding"
        'Start Step 2 Sew Bike Pants Padding
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Butt the edges of the front crotch of the fleece padding together.", sBodyText)
        AppendListItem("With widest zig zag stich, sew the two crotch padding pieces together making sure they do not overlap.", sBodyText)
        AppendListItem("Repeat for the crotch lining.", sBodyText)
        AppendListItem("Place the lining over the padding and stitch around to secure.", sBodyText)
        AppendListItem("With fleece padding against the WRONG side of the fabric, pin the crotch padding into place matching the crotch seams.", sBodyText)
        AppendListItem("Stitch with widest zigzag stitch or machine stretch stitch to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' With String operands, + joins the texts just as & does in the other Subs.
        sImageName = udtImagePath.GuideSheets + "PANTS\BikePadding.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the briefs step: one numbered list whose seam items depend on the closure code, the
    ''' zipper type and gbGSWaistSeam; then a picture row chosen by the same tests; then a divider
    ''' and the hemline picture.
    ''' </summary>
    Friend Sub SewBriefs(ByRef sBodyText As String)
        giStepCounter += 1
        ' Unlike most steps here, the title is built from udtStyleText.LStyle, so its text follows
        ' the chosen style.
        sStepTitle = "Sew " & udtStyleText.LStyle
        'Start Step 3 Sew Briefs
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' One list holds every item of this step; it is ended once after the hem item, whichever
        ' branch ran.
        SetListCounter(True, sColSpan, sBodyText)
        ' Closure codes with no other Case here add no seam items, only the clip item in Case Else
        ' and the hem item after the Select. The picture Select below has a Case Else for them.
        Select Case udtStyle.LClosure
            ' Codes 9 and 14 share a branch with no zipper test: three seam items, so the list
            ' ends up with four items once the hem item is added.
            Case 9, 14
                AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the sideseams and inseam.", sBodyText)
                AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
            Case 2
                ' Not binds looser than =, so this reads Not (ZipperType = 2) And Not
                ' gbGSWaistSeam, and the three zipper items are added only when the type is not 2
                ' and the waist is not seamed. Example: ZipperType 3 with no waist seam gives 3
                ' zipper items, 3 seam items and the hem item, 7 in all; ZipperType 2 gives 4.
                If Not udtSetting.ZipperType = 2 And Not gbGSWaistSeam Then
                    AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the zipper marking and back stitch.", sBodyText)
                    AppendListItem("Baste the center front seam from the zipper marking to the waistline.", sBodyText)
                    AppendListItem("Clip the curves, press the seam open and finish the raw edges on each side separately.", sBodyText)
                End If
                AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the sideseams and inseam.", sBodyText)
                AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
            ' Code 1 mirrors code 2 with front and back swapped: the zipper items run down the
            ' center back seam, and the center front is stitched whole; the two-flag test is the
            ' same.
            Case 1
                If Not udtSetting.ZipperType = 2 And Not gbGSWaistSeam Then
                    AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and back stitch.", sBodyText)
                    AppendListItem("Baste the center back seam from the zipper marking to the waistline.", sBodyText)
                    AppendListItem("Clip the curves, press the seam open and finish the raw edges on each side separately.", sBodyText)
                End If
                AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the sideseams and inseam.", sBodyText)
                AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
            ' Code 6 always stitches both center seams; the flags decide between the right side
            ' seam alone and a left side seam with zipper items. ZipperType 2 or a seamed waist
            ' gives 5 items including the hem; otherwise 8.
            Case 6
                AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
                ' This is the non-negated form of the test used in codes 2 and 1, so here the
                ' zipper items sit in the Else part.
                If udtSetting.ZipperType = 2 Or gbGSWaistSeam Then
                    AppendListItem("With RIGHT sides together, stitch the RIGHT sideseam and the inseam.", sBodyText)
                    AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
                Else
                    AppendListItem("With RIGHT sides together stitch the RIGHT sideseam and inseam.", sBodyText)
                    AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the LEFT sideseam from the hemline to zipper marking and back stitch.", sBodyText)
                    AppendListItem("Baste the LEFT sideseam from the zipper marking to the waistline   .", sBodyText)
                    AppendListItem("Press the seam open and finish the raw edges on each side separately.", sBodyText)
                End If
            Case Else
                AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
        End Select
        ' This item is appended for every closure, after whatever the Select added.
        AppendListItem("Clean finish the pant hem.", sBodyText)
        ' Ends the list after the hem item; the picture calls that follow take no sBodyText, so
        ' the text is complete at this point.
        CreateNumberedList(sBodyText)

        ' With zipper type 2 or a seamed waist, closures 2 and 1 show two pictures and leave out
        ' the zip center picture. Any other combination shows all three, including the zip
        ' picture.
        Select Case udtStyle.LClosure
            ' Codes 9 and 14 place only two pictures side by side, the NC center-back and the NC
            ' side picture.
            Case 9, 14
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCB.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NCBriefs.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
            ' All three paths are built before the test so either layout can use them; the
            ' two-picture form drops sImageName1, the ZIP center-front file.
            Case 2
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIPBriefsCF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCB.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NCBriefs.png"
                ' This test mirrors the text test above, so the zip picture is shown only when
                ' the zipper items above were added.
                If udtSetting.ZipperType = 2 Or gbGSWaistSeam Then
                    PlaceImagesTwoWithCaption(sImageName2, sImageName3, "", "")
                Else
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
                End If
            ' Same layout rule as code 2, but here sImageName2 is the ZIP center-back file that
            ' the two-picture form drops, keeping the center-front and side pictures.
            Case 1
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIPBriefsCB.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NCBriefs.png"
                If udtSetting.ZipperType = 2 Or gbGSWaistSeam Then
                    PlaceImagesTwoWithCaption(sImageName1, sImageName3, "", "")
                Else
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
                End If
            ' Code 6 always places three pictures; only the side picture depends on the flags.
            Case 6
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCB.png"
                ' INVBRIEFS is chosen when the zipper type is 2 or the waist is seamed, and
                ' ZIPBriefs otherwise, following the same split as the side-seam text above.
                If udtSetting.ZipperType = 2 Or gbGSWaistSeam Then
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\INVBRIEFS.png"
                Else
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\ZIPBriefs.png"
                End If
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
            ' Closure codes without their own Case get three pictures with no zipper test: the NC
            ' center-front, NC center-back and NC side files.
            Case Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCBriefsCB.png"
                sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NCBriefs.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
        End Select

        'Briefs Hemline
        InsertImageDivider()
        ' The hemline picture has its own divider and is placed for every closure code, after
        ' whichever row was chosen.
        sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\BriefsHemline.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the booty-shorts step: one four-item list under the title, with no label, and one
    ''' picture.
    ''' </summary>
    Friend Sub SewBootyShorts(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Booty Shorts"
        'Start Step 5 Sew Booty Shorts
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the sideseams and the inseam.", sBodyText)
        AppendListItem("Clip curves and finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\BootyShorts.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the chevron-pants step as one eight-item list with no label, followed by one picture.
    ''' </summary>
    Friend Sub SewChevronPants(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Chevron Pants"
        'Start Step 6 Sew Chevron Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The reinforcement distance comes from SetUnitTextPositions, so the wording of the item
        ' depends on what that helper returns for this pair.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the top chevron point.", sBodyText)
        AppendListItem("Clip just to the stitching at the point.", sBodyText)

        ' The front chevron seam is described in full here, and the back is covered by the single
        ' repeat item that follows.
        AppendListItem("With RIGHT sides together, pin the upper seam of the lower pant leg to the bottom edge of the pants front matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        AppendListItem("Repeat to stitch the back chevrons.", sBodyText)
        AppendListItem("Apply desired seam finish to each seam.", sBodyText)
        AppendListItem("Press all chevron seams down.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\ChevronPants.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the dojo-pants step as seven labelled lists, each opened and ended on its own, then
    ''' five pictures; the title has no "Sew" prefix.
    ''' </summary>
    Friend Sub SewDojoPants(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Dojo Pants"
        'Start Dojo Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The first list mixes gusset and belt-loop items under one label; the two loops cut here
        ' are attached later, in the waistline casing list.
        InsertStepLabel("Stitch Crotch Gusset and Belt Loops", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches on each side of the pointed end of the hexagon gusset section and clip to the stitching as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two triangle gusset sections to the hexagon section.", sBodyText)
        AppendListItem("Trim the seams, apply desired seam finish, and press seams.", sBodyText)
        AppendListItem("Clip the seam allowances to the markings.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the belt loop in half lengthwise and stitch along the long side.", sBodyText)
        AppendListItem("Trim the seam, turn right side out and press.", sBodyText)
        AppendListItem("Cut the belt loop in half to create two loops.", sBodyText)
        AppendListItem("Serge or apply other seam finish to the short ends of the belt loops.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The side-seam opening is finished here, before the center seams and the side seams are
        ' stitched; the later side-seam item stops at the same hip markings.
        InsertStepLabel("Stitch Sideseam Plackets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches along the front and back sideseams on each side of the markings at the hip.", sBodyText)
        AppendListItem("Clip to but not through the stitches at the rectangle marking.", sBodyText)
        AppendListItem("Clean finish the front and back sideseams from the marking to the waistline folding half of the the seam allowance to the inside and then folding along the seam line.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Center Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front and center back seams.", sBodyText)
        AppendListItem("Clip the seam allowances, apply desired seam finish, trim the seams and press.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Waistline Casing and Belt Loops", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("To create the casing, turn the top of the waistline to the inside along the seamline on the front and back and press.", sBodyText)
        AppendListItem("Turn the top of the waistline to the inside along the foldline and pres.", sBodyText)
        AppendListItem("Stitch along the folded edge on the front and the back to form a casing.", sBodyText)
        AppendListItem("Stitch one belt loop on each side of the FRONT just below the waist casing.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Inseam and Crotch Gusset", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the crotch gusset to the pant inseam as shown.", sBodyText)
        AppendListItem("Stitch along the inseam and and crotch gusset.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sideseams from the hemline to the markings at the hip.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The drawstring list comes last because it needs both casings and the front belt loops
        ' from the earlier lists.
        InsertStepLabel("Insert Drawstring", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut a length of drawstring cord three times your waist circumference.", sBodyText)
        AppendListItem("Insert the drawstring through the front waist casing pulling an equal length on both sides.", sBodyText)
        AppendListItem("Insert the drawstring through the back waist casing pulling the ends out on the opposite sides.", sBodyText)
        AppendListItem("Insert the drawstring ends through the front belt loops and tie to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Pictures are placed only after all seven lists are ended; a divider sits between each
        ' pair, so five pictures get four dividers, plus the one before the title.
        sImageName = udtImagePath.GuideSheets & "PANTS\DojoPants1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\DojoPants2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\DojoPants3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\DojoPants4.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\DojoPants5.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the convertible hiking-pants step as two labelled lists, upper legs then lower legs,
    ''' followed by three pictures with dividers between.
    ''' </summary>
    Friend Sub SewHikingPants(ByRef sBodyText As String)

        giStepCounter += 1
        ' The title text is fixed and does not contain the word used in the Sub name.
        sStepTitle = "Convertible"
        'Start Step 8 Hiking Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Upper Legs", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the inseams and sideseams for the upper legs.", sBodyText)
        AppendListItem("Apply desired seam finish, trim the seams and press.", sBodyText)
        ' This list splices three different measurement pairs through SetUnitTextPositions: the
        ' hem fold, the zipper tape fold and the stitching distance.
        AppendListItem("With WRONG sides together, fold up the bottom edge of the upper pant leg " & SetUnitTextPositions("3/4", "2") & ", press and stitch close to the folded edge.", sBodyText)
        AppendListItem("Separate the zipper and use the half without the zipper slider for the upper legs.", sBodyText)
        AppendListItem("With the zipper face down, align the zipper tape with the bottom folded edge of the pant leg.  ", sBodyText)
        AppendListItem("The bottom edge of the zipper should be placed at the sideseam and pinned going around the pant back to the pant front.", sBodyText)
        AppendListItem("If the zipper is too long and cannot be shortened, overlap the top of the zipper below the bottom edge of the zipper, as shown.", sBodyText)
        AppendListItem("If the zipper is the correct length, butt top and bottom edges of the zipper together.", sBodyText)
        AppendListItem("Stitch around the zipper tape along the center of the zipper tape.", sBodyText)
        AppendListItem("Fold the zipper tape to the inside of the upper pant leg " & SetUnitTextPositions("1 1/4", "3") & ".", sBodyText)
        AppendListItem("Stitch " & SetUnitTextPositions("1", "2.5") & " from the folded edge.", sBodyText)
        AppendListItem("Repeat for the other upper pant leg.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The lower-leg list is opened with its own SetListCounter call, so its items are grouped
        ' apart from the upper-leg items.
        InsertStepLabel("Sew Lower Legs", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the inseams and sideseams for the lower legs.", sBodyText)
        AppendListItem("Apply desired seam finish, trim the seams and press.", sBodyText)
        AppendListItem("Serge or overcast the upper raw edges on the lower legs.", sBodyText)
        AppendListItem("Place the zipper half with the zipper slider along the upper raw edge of the lower leg positioned to match the zipper on the upper legs.  The top of the zipper should be on the front leg at the outseam.", sBodyText)
        AppendListItem("If the zipper is too long and cannot be shortened, overlap the top of the zipper above the bottom edge of the zipper, as shown.", sBodyText)
        AppendListItem("If the zipper is the correct length, butt top and bottom edges of the zipper together.", sBodyText)
        AppendListItem("Stitch around the zipper tape along the center of the zipper tape.", sBodyText)
        AppendListItem("Fold the zipper tape to the inside of the lower pant leg along the seam line.", sBodyText)
        AppendListItem("Stitch close to the zipper teeth with a zipper foot.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Three pictures follow both lists, with a divider before the second and third and none
        ' after the last.
        sImageName = udtImagePath.GuideSheets & "PANTS\HikingPants1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\HikingPants2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\HikingPants3.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes the overalls step as three labelled lists (straps, bibs, finishing), then two
    ''' pictures with one divider between.
    ''' </summary>
    Friend Sub SewOveralls(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Overalls"
        'Start Step 9 Sew Overalls
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Straps", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch around the straps leaving the shaped end open.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the straps right side out and press.", sBodyText)
        AppendListItem("Toptstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The bib list fixes the straps to the overalls, so it depends on the straps list above
        ' being followed first.
        InsertStepLabel("Finish the Bibs", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back button plackets. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the plackets.", sBodyText)
        AppendListItem("Sew reinforcement stitches in the corner of each front and back button placket at the circle and rectangle markings.  Clip just to the stitching at each rectangle and circle marking.", sBodyText)
        AppendListItem("Clean finish the front and back bibs and front and back button plackets.", sBodyText)
        AppendListItem("Fold the left and right front button plackets to the inside of the overalls and top stitch in place.", sBodyText)
        AppendListItem("Pin the RIGHT side of the strap against the WRONG side of the overalls with the strap raw edge pointing up and aligned just under the neckline hem.", sBodyText)
        AppendListItem("Stitch the straps to the overalls.", sBodyText)
        AppendListItem("Trim the seam allowances and press the straps up.", sBodyText)
        AppendListItem("From the RIGHT side, topstitch across the straps a few times to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Overalls", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Make worked buttonholes on each front button placket or attach snaps to the front and back plackets, as desired.", sBodyText)
        AppendListItem("Attach bar fasteners to the loose ends of the straps or attach hook and loop tape, as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both overalls pictures are placed after the last list is ended.
        sImageName = udtImagePath.GuideSheets & "PANTS\Overalls1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\Overalls2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the running-shorts step as one seven-item list with no label, then two pictures.
    ''' </summary>
    Friend Sub SewRunningShorts(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Running Shorts"
        'Start Step 11 Sew Running Shorts
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The single list ends with basting the lapped side seams, so no separate label or list is
        ' used for the side closure.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front and center back seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front and back from one hemline to the other hemline along the inseams matching the crotch seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("Clean finish, serge, or apply decorative stitching to the front and back sideseams and the hemline.", sBodyText)
        AppendListItem("With WRONG side to RIGHT side, lap the back sideseam over the front sideseam matching the circle and rectangle markings.", sBodyText)
        AppendListItem("Baste along the waistline to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\RunningShorts1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\RunningShorts2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the sailor-pants step, including its facings, as five labelled lists in construction
    ''' order, then three pictures with dividers between.
    ''' </summary>
    Friend Sub SewSailorPantsWaistFacing(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Sailor Pants"
        'Start Step 10 Sew Sailor Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' As in every labelled step here, the label is inserted before SetListCounter opens the
        ' list that belongs to it.
        InsertStepLabel("Prepare Facings", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of each facing pattern. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facings.", sBodyText)
        AppendListItem("Sew reinforcement stitches in the corner of each pant front and side front and front and side front facing on each side of the circle markngs.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front facing to the side front facing below the circle marking.", sBodyText)
        AppendListItem("Stitch from the bottom of the facing to the circle marking.", sBodyText)
        AppendListItem("Clip diagonally through both layers just to the stitching at the circle marking.", sBodyText)
        AppendListItem("Apply any desired seam finish and press the seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front facing along the center front.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back facing along the center back.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the side front facing to the back facing at the sideseams.", sBodyText)
        AppendListItem("Apply any desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The pants front is joined below the circle marking in the same way as the facings in the
        ' first list, so the facing and pants openings line up.
        InsertStepLabel("Prepare the Pants Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front to the side front below the circle marking.", sBodyText)
        AppendListItem("Stitch from the hem to the circle marking.", sBodyText)
        AppendListItem("Clip diagonally through both layers just to the stitching at the circle marking.", sBodyText)
        AppendListItem("Apply any desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Sideseams and Inseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the inseam and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along each sideseam matching the rectangle markings.", sBodyText)
        AppendListItem("Stitch from the hem to the waistline on each side.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Attaching the facing comes after the side seams and inseams, since the facing was joined
        ' into one piece in the first list.
        InsertStepLabel("Attach the Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the facing to the waistline and opening edges of the pants.", sBodyText)
        AppendListItem("Stitch around the seam line breaking the stitching at the circle markings.", sBodyText)
        AppendListItem("Trim the seam allowances and understitch where possible.", sBodyText)
        AppendListItem("Turn the facing to the inside and press.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Sailor Pants", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Make buttonholes on each front overlap or attach snaps, as desired.", sBodyText)
        AppendListItem("Sew buttons to the side front underlap or attach snaps.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The three sailor pictures follow all five lists.
        sImageName = udtImagePath.GuideSheets & "PANTS\SailorPants1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\SailorPants2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\SailorPants3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the skort-panel step. The outer Select separates closure code 2 from all others, and
    ''' the inner Select separates the "Straight" wrap shape from all others, giving four item sets
    ''' and four picture layouts. Every branch adds to one list opened before the Select and ended
    ''' after it, so pictures placed inside the branches come before that single CreateNumberedList
    ''' call.
    ''' </summary>
    Friend Sub SewSkortPanel(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Skort Panel"
        'Start Step 12 Sew Skort Panel
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Only code 2 gets the zipper-side variants; every other closure code shares the Case Else
        ' branch.
        Select Case udtStyle.LClosure
            Case 2
                ' The text "Straight" picks this branch; every other shape text shares one set of
                ' items.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        AppendListItem("Apply interfacing to the skort panel facing section, if desired.", sBodyText)
                        AppendListItem("With WRONG sides together, press under the long straight seam allowance on the skort panel.", sBodyText)
                        AppendListItem("With RIGHT sides together, fold the skort panel facing back along the foldline.", sBodyText)
                        AppendListItem("Stitch along the waistline seam at the top and the hemline at the bottom.", sBodyText)
                        AppendListItem("Trim the waistline seam allowance.", sBodyText)
                        AppendListItem("Trim the hem allowance as shown.", sBodyText)
                        AppendListItem("Turn the facing to the inside pulling the corners out square and press.", sBodyText)
                        AppendListItem("Clean finish the remaining waistline seam.", sBodyText)
                        AppendListItem("Hem the bottom of the skort panel.", sBodyText)
                        AppendListItem("With WRONG sides together, pin the skort panel sideseam to the RIGHT pants front sideseam matching the marking symbols and baste in place along the sideseam only.", sBodyText)
                        AppendListItem("Apply button, snap, or hook fasteners as desired along the left side of the skort panel after the waistline is finished.", sBodyText)

                        ' Each straight picture is followed by a divider because SkortZipper.png
                        ' is placed after this inner Select for code 2.
                        sImageName = udtImagePath.GuideSheets & "PANTS\SkortStraightZipper1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "PANTS\SkortStraightZipper2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()

                    Case Else 'Circle A Line, Half Circle, Three Quarter Circle, and Full Circle
                        AppendListItem("Apply interfacing to the skort panel facing section, if desired.", sBodyText)
                        AppendListItem("Finish the outside raw edges.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the facing to the skort front along the top, side, and bottom seams.", sBodyText)
                        AppendListItem("Trim the seams and clip any curves.", sBodyText)
                        AppendListItem("Turn the facing to the inside and press.", sBodyText)
                        AppendListItem("Understitch or top stitch, as desired.", sBodyText)
                        AppendListItem("With WRONG sides together, pin the skort panel sideseam to the RIGHT pants front sideseam and waistline matching the marking symbols and baste in place along the sideseam and waistline.", sBodyText)

                        ' The file name embeds the shape text: a shape text "X" yields GuideSheets
                        ' & "PANTS\SkortXZipper.png", so each shape text selects its own file
                        ' name.
                        sImageName = udtImagePath.GuideSheets & "PANTS\Skort" & udtStyleText.SkirtWrapShape & "Zipper.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                End Select

                ' Placed for code 2 whatever the shape, after the shape pictures and their
                ' trailing divider.
                sImageName = udtImagePath.GuideSheets & "PANTS\SkortZipper.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case Else  'Side Elastic and No Closure
                ' Same shape split for all other closure codes; the straight branch has five
                ' items, with no interfacing or edge-finishing steps.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        AppendListItem("Stitch along the hemline at the bottom of the skort panel facing.", sBodyText)
                        AppendListItem("Trim out the hem allowance as shown.", sBodyText)
                        AppendListItem("Turn the facing to the inside pulling the corner out square and press.", sBodyText)
                        AppendListItem("Hem the bottom of the skort panel.", sBodyText)
                        AppendListItem("With WRONG sides together, pin the skort panel sideseam to the RIGHT pants front sideseam and waistline matching the rectangle marking symbols and baste in place along the sideseam and waistline.", sBodyText)

                        ' Three pictures, the last being the general Skort.png, separated by two
                        ' dividers, with no divider after the last.
                        sImageName = udtImagePath.GuideSheets & "PANTS\SkortStraight1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "PANTS\SkortStraight2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "PANTS\Skort.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case Else
                        AppendListItem("Apply interfacing to the skort panel facing section, if desired.", sBodyText)
                        AppendListItem("Finish the outside raw edges.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the facing to the skort front.", sBodyText)
                        AppendListItem("Trim the seams and clip any curves.", sBodyText)
                        AppendListItem("Turn the facing to the inside and press.", sBodyText)
                        AppendListItem("Understitch or top stitch, as desired.", sBodyText)
                        AppendListItem("With WRONG sides together, pin the skort panel sideseam to the RIGHT pants front sideseam and waistline matching the marking symbols and baste in place along the sideseam and waistline.", sBodyText)

                        ' Here the shape picture and Skort.png form one two-picture row; a shape
                        ' text "X" gives "PANTS\SkortX.png" as the first path.
                        sImageName1 = udtImagePath.GuideSheets & "PANTS\Skort" & udtStyleText.SkirtWrapShape & ".png"
                        sImageName2 = udtImagePath.GuideSheets & "PANTS\Skort.png"
                        ' The pair is placed only when gbPrintImages is True; when it is False,
                        ' this branch adds its items and places no picture.
                        If gbPrintImages Then PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                End Select

        End Select
        ' Ends the single list for whichever branch ran; the four branches add 11, 7, 5 or 7
        ' items.
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Writes the puzzle-pants step as one five-item list and one picture.
    ''' </summary>
    Friend Sub SewPuzzlePants(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Puzzle Pants"
        'Start Step 13 Sew Puzzle Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Sections are joined in order 1, 2, 3 down the front leg, and a single repeat item covers
        ' the back leg.
        AppendListItem("With RIGHT sides together, stitch section 1 to the bottom of the front pant leg.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch section 2 to the bottom of section 1.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch section 3 to the bottom of section 2.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the back pant leg.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\PuzzlePants.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes the tiered-pants step as four labelled lists, then one picture. Three lists cover the
    ''' tiers; they differ only in the tier number and in the extra bottom-edge item on tier 3. The
    ''' fourth joins the tiers.
    ''' </summary>
    Friend Sub SewTieredPants(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Tiered Pants"
        'Start Tiered Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch Tier One Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two Tier 1 pant sections together along the short seams on both ends.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the seam flat.", sBodyText)
        ' Each tier list carries the same ease-stitch item with the same SetUnitTextPositions
        ' arguments, so all three tiers give one distance.
        AppendListItem("Baste two rows of ease stitches along the top seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Tier Two Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two Tier 2 pant sections together along the short seams on both ends.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the seam flat.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along the top seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Tier Three Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two Tier 3 pant sections together along the short seams on both ends.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the seam flat.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along the top seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Clean finish the bottom edge of Tier 3.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Tiers are joined top down (Tier 1 to the pants, Tier 2 to Tier 1, Tier 3 to Tier 2), and
        ' each join is followed by the same gather item.
        InsertStepLabel("Stitch Tiers to Pants", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin Tier 1 to the bottom edge of the pant front and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Tier 2 to the bottom edge of Tier 1 and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Tier 3 to the bottom edge of Tier 2 and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\TieredPants.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the tights step; the title follows udtStyleText.LStyle as in SewBriefs, and when
    ''' gbSmallPatterns is True, extra notes are written before the list.
    ''' </summary>
    Friend Sub SewTights(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        'Start Step 16 Sew Tights
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' DollsConstructionNotes receives sBodyText after the title and before SetListCounter, so
        ' anything it adds falls between them; when gbSmallPatterns is False, this call is
        ' skipped.
        If gbSmallPatterns Then DollsConstructionNotes("Tights", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front/back patterns together.", sBodyText)
        AppendListItem("Stitch the center front and center back seams.", sBodyText)
        AppendListItem("Stitch the inseams.", sBodyText)
        AppendListItem("Trim seams close to stitching, if necessary.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\Tights.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the waistline-elastic step for tights as one five-item list, then one picture taken
    ''' from the WAISTLINES folder rather than PANTS.
    ''' </summary>
    Friend Sub SewTightsWaistband(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Waistline Elastic"
        'Start Step 17 Sew Tights Waistband
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Both the amount taken off the waist measurement and the overlap in the next item come
        ' from SetUnitTextPositions, each given a whole or fractional value and a decimal one.
        AppendListItem("Cut one piece of elastic to your waist circumference minus " & SetUnitTextPositions("1", "2.5") & ".", sBodyText)
        AppendListItem("Overlap the ends of the elastic for the waistline " & SetUnitTextPositions("3/8", "1") & " and stitch together with a zig zag stitch.", sBodyText)
        AppendListItem("Pin the elastic to the WRONG side of the waistline.", sBodyText)
        AppendListItem("Stitch through the elastic and fabric to secure the elastic along the top edge of the waistline.", sBodyText)
        AppendListItem("Fold the elastic to the WRONG side of the tights and sew over the inner edge of the elastic.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "WAISTLINES\TightsWaistband.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the wrap-pants step as one seventeen-item list covering the seams and then the two
    ''' waist ties, followed by three pictures with dividers between.
    ''' </summary>
    Friend Sub SewWrapPants(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Wrap Pants"
        'Start Step 18 Sew Wrap Pants
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sttich the front and back crotch seams.", sBodyText)
        AppendListItem("Clip the curves.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front and back from one hemine to the other hemline along the inseams matching the crotch seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("Clean finish, serge, or apply decorative stitching to the front and back sideseams and the hemlines.", sBodyText)
        ' The tie items stay in the same list as the seam items; no SetListCounter call separates
        ' them.
        AppendListItem("With RIGHT sides together, stitch two tie sections together.", sBodyText)
        AppendListItem("Trim the seam allowances and press the seam open.", sBodyText)
        AppendListItem("Repeat to join the other two tie sections.", sBodyText)

        ' The front tie is described in full, and the final item repeats the steps for the back
        ' waistline.
        AppendListItem("On each tie section, fold under one long edge and press.", sBodyText)
        AppendListItem("With the RIGHT side of the tie against the WRONG side of the pants, pin the raw edge of one tie section to the front waistline matching the seam of the tie to center front.", sBodyText)
        AppendListItem("Stitch the tie to the front waistline.", sBodyText)
        AppendListItem("Trim the seam allowances and press them up toward the tie.", sBodyText)
        AppendListItem("Fold and press the remaining raw edges of the tie up toward the tie.  Fold in and press the two short ends of the tie.", sBodyText)
        AppendListItem("Fold the tie over the waistline seam with the folded edge along the stitching line matching the short ends.", sBodyText)
        AppendListItem("Stitch around the entire tie close to the edges.", sBodyText)
        AppendListItem("Repeat with the other tie to finish the back waistline.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The three wrap-pants pictures follow the single list.
        sImageName = udtImagePath.GuideSheets & "PANTS\WrapPants1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\WrapPants2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "PANTS\WrapPants3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
