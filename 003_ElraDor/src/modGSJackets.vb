''' <summary>
''' Builds the guide-sheet steps for jackets, capes, ponchos, shrugs and similar garments, with one
''' Friend Sub per garment. Each sub writes into the caller's sBodyText, which is passed by
''' reference. Each one bumps the global giStepCounter, sets a title, and emits a divider and the
''' title. It then runs one or more cycles of SetListCounter, AppendListItem calls and
''' CreateNumberedList, usually placing guide images from udtImagePath.GuideSheets after the lists.
''' Branches read udtStyle, udtStyleText and gbShirtSleeve, and the list branches and image branches
''' test the same values so that text and pictures stay in step. The module-level sImageName and
''' sStepTitle are scratch values that each call overwrites.
''' </summary>
Module modGSJackets
    ''' <summary>
    ''' Scratch values shared by every sub here. Each sub assigns them before reading them, so a
    ''' value left over from an earlier step is never used.
    ''' </summary>
    Private sImageName As String = "",
                sStepTitle As String = ""
    ''' <summary>
    ''' Passed unchanged to every SetListCounter call in this module, so all numbered lists here use
    ''' the same span value "3". Changing it changes every jacket step at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Single-section blazer step with a fixed title, five assembly items and one guide image.
    ''' sBodyText is ByRef, so the helpers that receive it can extend the caller's text rather than
    ''' a copy.
    ''' </summary>
    Friend Sub SewBlazer(ByRef sBodyText As String)
        ' The counter is bumped once per call, before any output for the step. This happens
        ' regardless of how many labeled sections or images follow, so one call uses one step
        ' number.
        giStepCounter += 1
        sStepTitle = "Sew Blazer"
        ' The divider comes before the title so the new step is set apart from whatever the
        ' previous step emitted last. That is often an image that has no trailing divider of its
        ' own.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Opens the list that CreateNumberedList closes below. Every AppendListItem between the
        ' two calls is one entry, so the open, append and close order must be kept.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch front armhole darts and press toward the sideseam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideseams.", sBodyText)
        AppendListItem("Trim seam allowances and apply desired seam finish.  Clip the seam allowances at the waistline.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
        AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
        ' The list is closed before any image call, so all of the step's text items are complete
        ' before the picture is placed.
        CreateNumberedList(sBodyText)

        ' The path is plain concatenation of the GuideSheets root with a relative "JACKETS\..."
        ' part, so the root must already end with a path separator. For example, a root ending in
        ' a backslash plus "JACKETS\Blazer.png" gives a full file path; without the separator the
        ' folder names would run together.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Blazer.png"
        ' The second argument is the caption, and every call in this module passes an empty one.
        ' The call does not receive sBodyText, so the image is handled apart from the text string.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Unlike SewBlazer, the title is built from udtStyleText.UStyle, so the heading follows the
    ''' selected style's text. A note goes between the title and the list.
    ''' </summary>
    Friend Sub SewBolero(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The note is emitted before SetListCounter, so it stands outside the numbered list and
        ' does not take an item number.
        InsertNote("The bolero can be lined (not shown) before or after inserting sleeves.", sBodyText)
        ' Five items follow: shoulder seams, side seams, seam finishing, then two items about the
        ' remaining raw edges.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the shoulder seams.", sBodyText)
        AppendListItem("Stitch the front to the back at the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Finish remaining raw edges, as desired.", sBodyText)
        AppendListItem("Raw edges can be clean finished or finished with decorative braid or serging.", sBodyText)
        CreateNumberedList(sBodyText)

        ' One image closes the step, with no divider after it. The next step's opening divider
        ' provides the separation.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Bolero.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Cape step with the style's text as the title, a lining note, and nine items. The items cover
    ''' the body seams first and then the front slit facing, in the order the slit must be stitched
    ''' before it is slashed and turned.
    ''' </summary>
    Friend Sub SewCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' As in SewBolero, the note sits outside the numbered list because it comes before
        ' SetListCounter.
        InsertNote("The cape can be lined (not shown), if desired.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the cape front to the cape back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Stitch the cape together.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Apply interfacing to the slit facing, if desired.", sBodyText)
        AppendListItem("Clean finish or serge the outer raw edges.", sBodyText)
        ' Items 6 to 9 describe the slit facing. Stitching around the rectangle must come before
        ' slashing, which is why these lines stay in this order.
        AppendListItem("With RIGHT sides together, pin the slit facing over the slit matching the marking lines.", sBodyText)
        AppendListItem("Stitch around the rectangle as shown.", sBodyText)
        AppendListItem("Slash through both layers along the slash line and diagonally into each corner.", sBodyText)
        AppendListItem("Turn the facing to the inside, press, and tack in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The Cape picture is the only image for this step.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Cape.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' The shortest cape variant: a title from udtStyleText.UStyle, a lining note, three seam items
    ''' and the Capelet image.
    ''' </summary>
    Friend Sub SewCapelet(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("The capelet can be lined (not shown).", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the capelet front to the capelet back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Stitch the capelet together.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "JACKETS\Capelet.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' The title comes from udtStyle.StyleName rather than udtStyleText.UStyle, which most of the
    ''' style-titled subs here use. The closure value udtStyle.UClosure drives two separate choices:
    ''' one optional list item and one optional leading image.
    ''' </summary>
    Friend Sub SewEveningCloak(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyle.StyleName

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' One list holds every cloak item, including the optional first one, so numbering runs
        ' straight through the lining, neckline and binding instructions.
        SetListCounter(True, sColSpan, sBodyText)

        ' Only closure 3 adds the interfacing item. It then becomes item 1, which moves every
        ' later item down by one, giving 15 items instead of 14. Closures 4, 5 and 8 get the
        ' button image below but not this item.
        If udtStyle.UClosure = 3 Then AppendListItem("Apply interfacing to the WRONG side of the fabric along the button plackets.", sBodyText)

        AppendListItem("With RIGHT sides together, stitch the cloak center back seam and the lining center back seam.", sBodyText)
        AppendListItem("Trim the seams, apply desired seam finish, and press.", sBodyText)

        AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges.", sBodyText)
        AppendListItem("Stitch around the entire outside edge leaving the neckline open.", sBodyText)
        AppendListItem("Trim the seams and turn the garment right side out and press.", sBodyText)

        ' The distance text is the string returned by SetUnitTextPositions, which is given both
        ' the fraction form and the decimal form. The returned text is spliced into the middle of
        ' the sentence.
        AppendListItem("Baste two rows of ease stitches through both thicknesses along the neckline the stitches at each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Fold under one long edge of the neckline binding and press.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the binding along the neckline pulling up the basting stitches to gather.", sBodyText)

        AppendListItem("Trim the seams and press toward the binding.", sBodyText)

        AppendListItem("With RIGHT sides together, fold the binding in half and stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seams, turn right side out and press.", sBodyText)
        AppendListItem("Pin the folded edge of the binding over the seam line and stitch to secure.", sBodyText)

        ' The list is closed before any image, whichever closure branch runs.
        CreateNumberedList(sBodyText)

        ' Closures 3, 4, 5 and 8 place CloakButtons first, followed by a divider, so it sits above
        ' Cloak1. For any other value, such as 0, only Cloak1 and Cloak2 are placed. With 3 the
        ' output has both the interfacing item and this image.
        Select Case udtStyle.UClosure
            Case 3, 4, 5, 8
                sImageName = udtImagePath.GuideSheets & "JACKETS\CloakButtons.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
        End Select

        ' Cloak1 and Cloak2 are placed for every closure value, with a divider between them and
        ' none after Cloak2.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Cloak1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\Cloak2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Crossover wrap step with thirteen items and no guide image. The step ends with
    ''' CreateNumberedList, so the next step's opening divider follows the list directly.
    ''' </summary>
    Friend Sub SewCrossoverWrap(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The side seams are stitched only from the rectangle markings down, which leaves the
        ' armhole openings that a later item finishes.
        AppendListItem("With RIGHT sides together, pin the fronts to the back at the sideseams matching the rectangle markings.", sBodyText)
        AppendListItem("Stitch from the rectangle markings down to the hemline.", sBodyText)
        AppendListItem("Clean finish and hem the long DiagonalClosure center front seams and the front and back hemlines.", sBodyText)
        AppendListItem("On the fronts, lap the right front over the left front matching the shoulder seams and circle markings and pin.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the shoulder seams matching the raw edges and circle markings.", sBodyText)
        AppendListItem("Stitch the right and left shoulder seams.", sBodyText)
        AppendListItem("Clean finish the seam allowances, as desired.", sBodyText)
        AppendListItem("Clean finish and hem the right and left armhole openings. Apply bias binding or decorative trim, if desired.", sBodyText)
        ' Items 9 to 13 build the collar and attach it. They rely on the shoulder seams from the
        ' earlier items already being stitched.
        AppendListItem("To make the collar, with RIGHT sides together, pin the short ends of the collar matching the notches and stitch.", sBodyText)
        AppendListItem("Clean finish and hem the top edge of the collar.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the bottom edge of the collar to the neck edge of the top matching the centers and marking symbols.", sBodyText)
        AppendListItem("Stitch the collar to the neck edges.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Deco cape step with nine items and no guide image. The two layers are stacked first, then
    ''' the neck tie is made and attached over the neck edge.
    ''' </summary>
    Friend Sub SewDecoCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish and hem all edges of each layer except the neckline curves.", sBodyText)
        AppendListItem("With WRONG sides to RIGHT sides, pin the two layers together matching the necklines and center fronts.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the neck tie in half lengthwise.", sBodyText)
        ' The opening left between the circle markings is where the cape neck edge goes in the
        ' items below, so the marking references must match those items.
        AppendListItem("Stitch both short ends and the long edge leaving the seam line open between the circle markings.", sBodyText)
        AppendListItem("Trim the seams, clip the corners, turn right side out and press. Clip the seam allowance to the stitching line at each circle marking.", sBodyText)
        AppendListItem("Press under the seam allowance on one side of the opening.", sBodyText)
        AppendListItem("Pin the neck bow to the cape neck edge matching the raw edges and circle markings.", sBodyText)
        AppendListItem("Stitch the neck bow to the neck edge between the circle markings.", sBodyText)
        AppendListItem("Press the raw edges inside the neck bow and pin the folded edge over the seam line and stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Hooded wrap step with ten items and one image. The hood seams are stitched before the
    ''' shoulder seams because item 7 joins the back hood to the front hood in the same pass.
    ''' </summary>
    Friend Sub SewHoodedWrap(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the top seam of the front hood.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam on the hood.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back hood to the back neckline along the neck seam.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        ' This item closes the shoulder seams and the hood together. It depends on the back hood
        ' already being attached to the back neckline in item 5.
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams and stitching the back hood to the front hood matching centers and marking symbols.", sBodyText)
        AppendListItem("Stitch the front to the back at the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Finish remaining raw edges along the front as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' One image closes the step, with no trailing divider.
        sImageName = udtImagePath.GuideSheets & "JACKETS\HoodedWrap.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub  ' SewHoodedWrap

    ''' <summary>
    ''' Hoodie step with two labeled sections, "Make Hood" and "Attach Hood". Each section opens and
    ''' closes its own list. Two images always follow, and a third is added only for the sleeveless
    ''' case.
    ''' </summary>
    Friend Sub SewHoodie(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Hoodie"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Each label is emitted before its own SetListCounter, so it heads that section's list.
        InsertStepLabel("Make Hood", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the hood along the center back.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("With WRONG sides together, fold the front hood facing along the seam line and press.", sBodyText)
        AppendListItem("Fold the front hood facing to the inside again along the marked foldline.", sBodyText)
        AppendListItem("Topstitch the facing close to the fold.", sBodyText)
        AppendListItem("Overlap the right side of the hood over the left side matching the raw edges and triangle marking symbols and baste in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The second section starts a new list rather than continuing the first one.
        InsertStepLabel("Attach Hood", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Reinforce the bottom edge of the front by stitching on each side of the of the triangle marking symbols.", sBodyText)
        AppendListItem("Clip seam allowance diagonally to each triangle marking symbol.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the hood to the front and back necklines matching centers and marking symbols.", sBodyText)
        AppendListItem("Clip the seam allowances along the curve of the back neckline.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press both seam allowances toward the front and back and topstitch through all thicknesses.", sBodyText)

        ' The side-seam items are added only when gbShirtSleeve is False and SleeveStyle is 0. For
        ' example, False with 0 gives 9 items in the Attach Hood list, while gbShirtSleeve True or
        ' any other SleeveStyle gives 6. And evaluates both operands, which is harmless here
        ' because both are plain reads.
        If Not gbShirtSleeve And udtStyle.SleeveStyle = 0 Then
            AppendListItem("With RIGHT sides together, stitch the front to the back along the sideseams from the hem to the armhole markings.", sBodyText)
            AppendListItem("Apply desired seam finish and press seams.", sBodyText)
            AppendListItem("Clip the seam allowances at the armhole markings and clean finish the armholes.", sBodyText)
        End If

        CreateNumberedList(sBodyText)

        ' Hoodie1 and Hoodie2 are placed in every case, with a divider between them.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Hoodie1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\Hoodie2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' This tests the same condition as the list branch above, so the HoodieSideseams image
        ' appears exactly when its three items do, and the two tests must change together. The
        ' divider is inside the If, so none is left after Hoodie2 when the image is skipped.
        If Not gbShirtSleeve And udtStyle.SleeveStyle = 0 Then
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "JACKETS\HoodieSideseams.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    ''' Jeans jacket step with up to four labeled sections, each its own list. All the lists are
    ''' emitted before any of the three images. gbShirtSleeve decides both whether the side-seam
    ''' section exists and which shoulder image is shown.
    ''' </summary>
    Friend Sub SewJeansJacket(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Jeans Jacket"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Panels, yokes and shoulder seams are always emitted in this order, each as its own open,
        ' append and close cycle.
        InsertStepLabel("Sew Jacket Panels", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the center front matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front to the side front matching themarking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back to the side back matching marking symbols.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Yokes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front yoke to the front bodice along the yoke seamline.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back yoke to the back bodice along the yoke seamline.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Press the yoke seams up toward the yokes.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Shoulder Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
        AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The side seams get their own section only when gbShirtSleeve is False. When it is True,
        ' the label and the whole list are left out rather than emitted empty.
        If Not gbShirtSleeve Then
            InsertStepLabel("Sew Side Seams", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the front to the back along the side seams.", sBodyText)
            AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
            AppendListItem("Press the seams.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        ' The panel and yoke images are placed for every case, each followed by a divider.
        sImageName = udtImagePath.GuideSheets & "JACKETS\JeansJacketPanels.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\JeansJacketYokes.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' This divider is unconditional because one of the two shoulder images below always
        ' follows it.
        InsertImageDivider()

        ' The image choice mirrors the side-seam section above. False gives the combined shoulder
        ' and side seams picture, and True gives the shoulder-only picture, so the image matches
        ' the sections that were emitted.
        If Not gbShirtSleeve Then
            sImageName = udtImagePath.GuideSheets & "JACKETS\JeansJacketShoulderSideseams.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            sImageName = udtImagePath.GuideSheets & "JACKETS\JeansJacketShoulderSeams.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    ''' Complete waistband step in one list: interfacing, attaching, folding, end seams, turning and
    ''' topstitching, then one image. SewJeansJacketWaistbandForZipper below repeats only the first
    ''' four items.
    ''' </summary>
    Friend Sub SewJacketWaistband(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Waistband"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste or iron on interfacing to wrong side of waistband, if desired.", sBodyText)
        AppendListItem("Press under the seam allowance on one long edge.", sBodyText)
        AppendListItem("Pin and stitch waistband seam to bodice waistline seam matching centers and sideseams.", sBodyText)
        AppendListItem("Trim seam and press down toward waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, fold waistband in half lengthwise.", sBodyText)
        ' The short ends are stitched with the band folded right sides together, then turned. This
        ' is why item 7 turns the band before the fold edge is stitched down.
        AppendListItem("Stitch, trim, and mitre the short seams.", sBodyText)
        AppendListItem("Turn the waistband right side out and press.", sBodyText)
        AppendListItem("Stitch the long fold edge over the seam allowance.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This image lives under JACKETS and differs from the two images the zipper variant uses.
        sImageName = udtImagePath.GuideSheets & "JACKETS\SNGJacketWaistband.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Attaches the band only. Its four items are the first four of SewJacketWaistband, while the
    ''' fold, the end seams and the topstitching are listed in the "Finish the Waistband" section of
    ''' SewJeansJacketZipper, where the zipper and facing are enclosed in the band.
    ''' </summary>
    Friend Sub SewJeansJacketWaistbandForZipper(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Waistband"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste or iron on interfacing to wrong side of waistband, if desired.", sBodyText)
        AppendListItem("Press under the seam allowance on one long edge.", sBodyText)
        AppendListItem("Pin and stitch waistband seam to bodice waistline seam matching centers and sideseams.", sBodyText)
        AppendListItem("Trim seam and press down toward waistband.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The first of two waistband pictures. The second, ZIPJacketWaistband2, is placed last by
        ' SewJeansJacketZipper.
        sImageName = udtImagePath.GuideSheets & "JACKETS\ZIPJacketWaistband1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Three labeled sections: facings, zipper, and waistband finish, each its own list, followed
    ''' by three images. Those images come from the CLOSURES and NECKLINES subfolders as well as
    ''' JACKETS, so all three must exist under GuideSheets.
    ''' </summary>
    Friend Sub SewJeansJacketZipper(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Zipper and Facings"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
        ' Both the garment neck edge and the facing neck edge are staystitched before the facing
        ' is joined at the shoulders.
        AppendListItem("Staystitch just inside the seam line along the neck edge of the garment front and back.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front facing to the back facing at the shoulder seams.", sBodyText)
        AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)
        AppendListItem("Press the shoulder seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Zipper", sBodyText)
        ' Both notes follow the section label and come before SetListCounter, so they stay outside
        ' the numbered zipper items.
        InsertNote("The bottom of the zipper should end just above the foldline of the waistband.", sBodyText)
        InsertNote("The bottom edge of the front facing ends just below the waistband seam.  Stitch just to the waistband seamline.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Separate the zipper into two halves.", sBodyText)
        AppendListItem("Pin the right side of the zipper to the right front along the seam line with the teeth facing toward the sideseam and stitch.", sBodyText)
        AppendListItem("Repeat for the left side of the zipper.", sBodyText)
        ' The facing is stitched only after both zipper halves are attached, so the zipper tape
        ' lies between the garment and the facing at center front.
        AppendListItem("With RIGHT sides together, pin and stitch the neckline facing to the front and back neckline matching shoulder seams and center front seams.", sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Waistband", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' This section finishes the band that SewJeansJacketWaistbandForZipper only attached.
        ' Folding right sides together here encloses the zipper and the facing ends.
        AppendListItem("With RIGHT sides together, fold the waistband back along the foldline matching the folded edge with the waistline seam.  The zipper and neckline facing will be sandwiched inside the waistband.", sBodyText)
        AppendListItem("Stitch the two short ends at center front.", sBodyText)
        AppendListItem("Turn the waistband right side out pulling out the corners and pin the folded edge along the waistline seam.", sBodyText)
        AppendListItem("Stitch the waistband to the waistline seam.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The zipper picture comes from CLOSURES and the facing picture from a front-neckline
        ' folder, so these paths change when either folder is reorganized.
        sImageName = udtImagePath.GuideSheets & "CLOSURES\JacketZipperWaistband.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\SNG\SNGJewelFacingTrim.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        ' The last image has no divider after it, matching the other subs.
        sImageName = udtImagePath.GuideSheets & "JACKETS\ZIPJacketWaistband2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub  ' SewJeansJacketZipper

    ''' <summary>
    ''' Layered cape step with thirteen items and no guide image. The layers and collar are basted
    ''' at the neck first, then the lining is sewn on, then the neck tie is made and topstitched
    ''' over the neckline.
    ''' </summary>
    Friend Sub SewLayeredCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish and hem the outer curved hemline of each layer.", sBodyText)
        AppendListItem("With WRONG sides to RIGHT sides, pin the three layers together matching the necklines and center fronts.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch around the two short ends and the long unmarked edge of the collar.", sBodyText)
        AppendListItem("Trim the seams, clip the corners, turn right side out and press.", sBodyText)
        ' The collar is basted to the neck edge before the lining is added, so the lining seam in
        ' the next items encloses it.
        AppendListItem("With RIGHT sides together, pin the collar to the neck edge matching the circle marking symbols, raw edges and center fronts. Baste in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the cape matching the neck edges, center fronts, and hemlines.", sBodyText)
        AppendListItem("Stitch around the entire perimeter leaving an opening in the hemline for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the corners and curves, turn right side out and press.", sBodyText)
        ' The tie is made last and stitched on the outside, so it does not have to be caught in
        ' any earlier seam.
        AppendListItem("With RIGHT sides together, fold the neck tie in half lengthwise.", sBodyText)
        AppendListItem("Stitch both short ends and the long edge leaving a small opening for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the corners, turn right side out and press. Slip stitch the opening closed.", sBodyText)
        AppendListItem("Pin the neck bow to the cape neck edge centering it over the neckline seam and matching the circle markings and center back.", sBodyText)
        AppendListItem("Top stitch the bow to the cape.", sBodyText)
        CreateNumberedList(sBodyText)
    End Sub  ' SewLayeredCape

    ''' <summary>
    ''' Petal cape step with thirteen items and no guide image. The four layers are stacked in
    ''' reverse order, layer 4 at the bottom and layer 1 on top, before the slit and the binding are
    ''' worked through all of them.
    ''' </summary>
    Friend Sub SewPetalCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish and hem the entire perimeter of each layer, as desired.", sBodyText)
        ' Items 2 to 5 depend on the layer numbers and the 45-degree rotations being given in this
        ' stacking sequence; reordering them changes which layer ends up on top.
        AppendListItem("To assemble the wrap, place layer 4 horizontally with RIGHT side up on a table.", sBodyText)
        AppendListItem("Rotate layer 3 at a 45 degree angle and place on top of layer 4 with RIGHT side up matching neck edges and filled circle markings.", sBodyText)
        AppendListItem("Rotate layer 2 at 45 degree angle opposite of layer 3 and place on top of layer 3 and 4 with RIGHT side up matching neck edges and filled circle markings.", sBodyText)
        AppendListItem("Place layer 1 vertically on top of layer 2, 3, and 4 with RIGHT side up matching neck edges and filled circle markings and baste the neck edges.", sBodyText)
        ' The slit is cut only after all four layers are basted, so one cut and one facing pass
        ' through every layer.
        AppendListItem("At the neck edge, cut a slit through all four layers to the circle marking symbol.", sBodyText)
        AppendListItem("With RIGHT sides together, place the facing on top of the slit and stitch around the markings.", sBodyText)
        AppendListItem("Trim the seam and clip the stitching line at the point and turn facing to the inside and press.", sBodyText)
        AppendListItem("Fold in one long side of the bias neck binding on the seam line and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the raw edge of the bias neck binding to the neck edge and stitch.", sBodyText)
        AppendListItem("Trim the seam and turn the binding to the inside.", sBodyText)
        AppendListItem("Fold the short ends of the binding in and pin the folded edge of the neck binding to the stitching line and hand stitch in place.", sBodyText)
        AppendListItem("Sew a button and button loop at the opening.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub  ' SewPetalCape

    ''' <summary>
    ''' Pleated cape step with thirteen items and no guide image. The neck binding and bows are
    ''' built and attached first, then five bands are made and stitched on, with Band 5 turned last
    ''' over the Band 4 seam.
    ''' </summary>
    Friend Sub SewPleatedCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to capelet.", sBodyText)
        AppendListItem("Clean finish and hem the front short edges of the capelet.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the short end of each neck bow to the short end of each side of the neck binding matching the notches and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, fold each neck bow section in half lengthwise and stitch the long bow seam from the neck binding seam around to the short end of the bow.", sBodyText)
        AppendListItem("Trim the seams and turn the neck bows right side out.", sBodyText)
        AppendListItem("Press one long side of the neck binding under along the seam line.", sBodyText)

        ' The binding is stitched to the neck edge before item 8 turns its pressed-under edge to
        ' the wrong side, so the press in item 6 must come first.
        AppendListItem("With RIGHT sides together, pin the neck binding to neck edge of the capelet matching the raw edges X markings.", sBodyText)

        AppendListItem("Turn the folded edge of the neck binding to the WRONG side of the capelet placing the fold along the stitching line and stitch in place. Stitch in the ditch, hand stitch, or top stitch, as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold Bands 1, 2, 3, 4, and 5 in half lengthwise and stitch each short end.", sBodyText)
        AppendListItem("Trim the seams and turn the bands right side out and press.", sBodyText)

        ' Band 5 goes on first at the bottom edge. The other bands follow along the marked lines,
        ' and Band 5 is then turned over the Band 4 seamline.
        AppendListItem("With RIGHT sides together, pin Band 5 to the bottom edge of the capelet matching the * symbols and stitch.", sBodyText)
        AppendListItem("Place raw edges of each remaining band along the marked lines matching their corresponding marking symbols and stitch in place.", sBodyText)
        AppendListItem("Turn band 5 to the outside of the capelet over the seamline for band 4 and press. Slip stitch the ends of band 5 to the front of the capelet.", sBodyText)

        CreateNumberedList(sBodyText)
    End Sub  ' SewPleatedCape

    ''' <summary>
    ''' The poncho title is fixed. It is assigned before the counter is bumped, the reverse of the
    ''' other subs, which makes no difference because neither line reads the other. Both the list
    ''' content and the image depend on the exact text of udtStyleText.UStyle.
    ''' </summary>
    Friend Sub SewPoncho(ByRef sBodyText As String)
        sStepTitle = "Sew Poncho"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' The items depend on the style text. "Poncho" gives 3 items and "Vee Poncho" gives 3,
        ' while "Square Poncho" gives 5 because it adds turning and armhole stitching. Any other
        ' value matches no Case, so the list is opened and closed with no items.
        Select Case udtStyleText.UStyle
            Case "Poncho"
                AppendListItem("With RIGHT sides together, pin the poncho front to the poncho back at the shoulder seams and sidseseams and stitch.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)

                AppendListItem("Clean finish the armhole openings and hemline.", sBodyText)

            Case "Vee Poncho"
                AppendListItem("With RIGHT sides together, pin the poncho front to the poncho back at the shoulder seams and stitch.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)

                AppendListItem("Clean finish the hemline.", sBodyText)

            Case "Square Poncho"
                AppendListItem("With RIGHT sides together, pin the poncho front to the poncho back at the shoulder seams and stitch.", sBodyText)
                AppendListItem("Trim the seams and apply desired seam finish.", sBodyText)

                AppendListItem("Clean finish the hemline.", sBodyText)
                AppendListItem("Turn the poncho right side out and lay flat.", sBodyText)
                AppendListItem("Match the sideseams and hemline and stitch along the armhole markings on each side.", sBodyText)

        End Select

        ' The list is closed for every style, including one that added no items.
        CreateNumberedList(sBodyText)

        ' The image uses a separate Select whose Case Else falls back to Poncho.png. So "Poncho"
        ' and any unmatched style both get the plain picture, and sImageName is always assigned
        ' before PlaceImageWithCaptionAbove.
        Select Case udtStyleText.UStyle
            Case "Vee Poncho"
                sImageName = udtImagePath.GuideSheets & "JACKETS\PonchoVee.png"

            Case "Square Poncho"
                sImageName = udtImagePath.GuideSheets & "JACKETS\PonchoSquare.png"

            Case Else
                sImageName = udtImagePath.GuideSheets & "JACKETS\Poncho.png"

        End Select

        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub  ' SewPoncho

    ''' <summary>
    ''' Shrug step with three labeled sections: center back seam, shoulder and side seams, and
    ''' finishing. Each section is its own list, followed by two images. The closure value adds one
    ''' fastener item at the end.
    ''' </summary>
    Friend Sub SewShrug(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Shrug"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seam.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Shoulder and Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the shoulder and sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Clean finish the sleeve hem.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Shrug", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the remaining raw edges as desired.", sBodyText)
        ' The lining instructions are wording rather than a code branch, so every shrug gets both
        ' the lined and the unlined guidance.
        AppendListItem("The shrug can be lined (shown below) or the raw edges can be clean finished or finished with decorative serging or stitches.", sBodyText)
        AppendListItem("To line the shrug, cut the front and back lining from the original patterns and complete the same as the shrug.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining to the shrug around the center front, back neckline, and back hemline leaving an opening at the back hemline for turning.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the shrug right side out through the opening in the lining.", sBodyText)
        AppendListItem("Press the seams.", sBodyText)
        AppendListItem("Turn the sleeve hem seam allowance of the lining to the inside and stitch in place.", sBodyText)
        AppendListItem("Stitch the opening at the hem closed.", sBodyText)

        ' Closures 3 and 4 add a final fastener item, making the "Finish the Shrug" list 9 items
        ' instead of 8. Any other value, such as 0, leaves the list at 8.
        Select Case udtStyle.UClosure
            Case 3, 4
                AppendListItem("Make buttonholes and sew on buttons or add other fasteners, as desired. ", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' Shrug1 and Shrug2 are placed for every closure value, with a divider between them.
        sImageName = udtImagePath.GuideSheets & "JACKETS\Shrug1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\Shrug2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub  ' SewShrug

    ''' <summary>
    ''' Swing cape step. The side seam is stitched only from the hemline to the filled circle, and
    ''' the rest of that edge is then finished as an opening. One image follows.
    ''' </summary>
    Friend Sub SewSwingCape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the swing cape front to the swing cape back matching the shoulder seams, sideseams and circle and rectangle markings.", sBodyText)
        AppendListItem("Stitch the cape front to the cape back at the shoulder seams.", sBodyText)
        ' The stitching stops at the filled circle marking, leaving the upper part of the side
        ' seam unstitched for the finishing items that follow.
        AppendListItem("Stitch the cape front to the cape back from the hemline to the filled circle marking on the sideseam.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Clean finish, serge or apply decorative stitches to the remaining sideseam raw edge.", sBodyText)
        AppendListItem("Clean finish, serge or apply decorative stitches to the remaining sideseam raw edge.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "JACKETS\SwingCape.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' The title is "Sew Tails", but the list also covers the bodice shoulder and side seams, which
    ''' must be joined before the tails go on at the waistline. Eleven items are followed by three
    ''' images.
    ''' </summary>
    Friend Sub SewTailcoatPeplum(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Tails"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together stitch the bodice shoulder seams and sideseams.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Stitch the tails sideseam darts.", sBodyText)
        ' The lined and unlined paths are both in the list as conditional wording ("If lining…",
        ' "If not lining…") rather than as a code branch, so every reader sees both.
        AppendListItem("If lining the tails, with RIGHT sides together, stitch the lining to the tails along the center back and hemline leaving the waistline open.", sBodyText)
        AppendListItem("Trim and clip the seam allowances and turn right side out.", sBodyText)
        AppendListItem("Fold back along the marking at center back and clean finish.", sBodyText)
        AppendListItem("With WRONG side to  RIGHT side, overlap the left and right tails match the center back marking.", sBodyText)
        AppendListItem("Baste along the waistline to secure.", sBodyText)
        AppendListItem("If not lining the tails, clean finish all raw edges except the waistline.", sBodyText)
        ' The tails are joined to the bodice only after the overlap is basted at the waistline, so
        ' both tails are caught in one seam.
        AppendListItem("With RIGHT sides together, stitch the tails to the bodice along the waistline seam.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Three images, TailCoatSeams, TailCoat1 and TailCoat2, with dividers between them and
        ' none after the last.
        sImageName = udtImagePath.GuideSheets & "JACKETS\TailCoatSeams.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\TailCoat1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "JACKETS\TailCoat2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub  ' SewTailcoatPeplum

    ''' <summary>
    ''' Trench coat step with the epaulette, belt and belt loop sections always present, and a
    ''' sleeve strap section only when SleeveCuff is 0. One image is placed in every case.
    ''' </summary>
    Friend Sub SewTrenchCoat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Trench Coat"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Epaulettes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch around each epaulette leaving the short flat end open.", sBodyText)
        AppendListItem("Trim the seam allowances, turn right side out and press.", sBodyText)
        AppendListItem("Position each epaulette along the shoulder seam matching the raw edges of the epaulette and armscye at the shoulder.", sBodyText)
        ' The epaulettes are basted at the shoulder so the later sleeve seam catches them. This
        ' depends on the sleeve being attached after this step.
        AppendListItem("Baste into place prior to attaching the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Belt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the belt in half lengthwise.", sBodyText)
        AppendListItem("Stitch along the seam allowances including both short ends leaving an opening in the center for turning.", sBodyText)
        AppendListItem("Trim the seam allowances, turn right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        AppendListItem("Topstitch, if desiredl", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Belt Loops", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold each belt loop in half lengthwise.", sBodyText)
        AppendListItem("Stitch along the long seam line.", sBodyText)
        AppendListItem("Trim the seam allowances, turn right side out, and press.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        ' The loops are basted at the waistline before the garment side seams are sewn, so those
        ' seams enclose the loop ends.
        AppendListItem("Baste the belt loops to the sideseam at the waistline prior to stitching the garment sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' SleeveCuff 0 adds a fourth section for sleeve straps, and any other value leaves it out.
        ' The TrenchCoat image is placed either way, so the picture does not change with the cuff
        ' option.
        If udtStyle.SleeveCuff = 0 Then
            InsertStepLabel("Make Sleeve Straps", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, fold each sleeve strap in half lengthwise.", sBodyText)
            AppendListItem("Stitch along one short end, pivoting at the corner, and then along the long seamline leaving one short end open for turning.", sBodyText)
            AppendListItem("Trim the seam allowances, turn right side out, and press.", sBodyText)
            AppendListItem("Baste each sleeve strap along the underarm seam of the sleeve prior to stitching the sleeve seam.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        sImageName = udtImagePath.GuideSheets & "JACKETS\TrenchCoat.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub  ' SewTrenchCoat

    ''' <summary>
    ''' Yoked swing step titled "Sew Yoke", with five items covering the shoulder darts and the back
    ''' yoke seam, followed by the YokedSwing image.
    ''' </summary>
    Friend Sub SewYokedSwing(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Yoke"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch the front shoulder darts.", sBodyText)
        ' The yoke is joined after the front darts are stitched, and its seam allowances are then
        ' pressed up and optionally topstitched in the items that follow.
        AppendListItem("With RIGHT sides together, pin the back yoke to the back matching the center back and sideseam and stitch.", sBodyText)
        AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
        AppendListItem("Press seam allowances up toward neckline.", sBodyText)
        AppendListItem("Topstitch if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "JACKETS\YokedSwing.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
