''' <summary>
''' Builds the "Sew Collar" and bound-neckline steps of a historic garment's guide sheet by
''' appending numbered instruction text to a body string passed by reference, then placing matching
''' illustrations. HistoricCollarGuideSheet checks the style name first and the collar style text
''' second, and hands off to exactly one collar routine or to none. The binding routines further
''' down are not reached from that dispatcher. Each routine runs in the same order: advance
''' giStepCounter, insert a divider and title, open a list with SetListCounter, append items, close
''' it with CreateNumberedList, then place images. The module-level fields are overwritten on every
''' call, so no value carries over between calls.
''' </summary>
Module modGSHistoricNecklines
    ''' <summary>
    ''' Shared by every routine; each one assigns its own title just before InsertStepTitle, so a
    ''' routine that skipped the assignment would reuse the previous step's heading.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Image path holders, rebuilt from udtImagePath.GuideSheets in each routine immediately before
    ''' they are placed.
    ''' </summary>
    Private sImageName As String = "", sImageName1 As String = ""
    Private sImageName2 As String = "", sImageName3 As String = ""
    ''' <summary>
    ''' Column span handed to every SetListCounter call in the module, so all lists here are laid
    ''' out with the same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Front closure abbreviation from GetGSHistoricCollarFrontClosureAbbr, used as both a folder
    ''' name and a file name prefix. With SNG, for example, the ruffle image path becomes
    ''' COLLARS\SNG\SNGRuffleCollar.png.
    ''' </summary>
    Private sClosure As String = ""
    ''' <summary>
    ''' Collar name filled by GetGSHistoricCollars in HistoricSewStandCollar and spliced into both
    ''' of that routine's image file names.
    ''' </summary>
    Private sCollar As String = ""

    'These procedures are typically titled "Sew Collar" or "Finish Neckline"---------------------------
    Friend Sub HistoricCollarGuideSheet(ByRef sBodyText As String)

        'This procedure separates the Neckline Guidesheets from others where then information is the same but the collar style is different
        Select Case udtStyleText.UStyle

            ' Style names are tested before collar style, so the styles listed here always get
            ' their own routine whatever collar style they carry. Each case exits at once, so only
            ' one step is ever written.
            Case "15th Gown"
                HistoricSew15thGownCollar(sBodyText)
                Exit Sub

            Case "17th Early Gown 2"
                HistoricSew17thEarlyGown2Collar(sBodyText)
                Exit Sub

            ' Two unrelated styles share the detached collar step; SewDetachedCollar then picks
            ' its picture from the collar style text.
            Case "Egyptian Sheath", "19th Mid Gown 1"
                SewDetachedCollar(sBodyText)
                Exit Sub

            Case "Surcote 4"
                SewHistoricShirtCollar(sBodyText)
                Exit Sub

            Case Else
                'Continue with the rest of the sub
        End Select

        ' Collar style is matched here as text (udtStyleText), whereas SewHistoricShirtCollar
        ' tests the numeric udtStyle.CollarStyle; both fields must describe the same choice.
        Select Case udtStyleText.CollarStyle
            'Collar Style-----------------------------------------------------------
            Case "Stand", "Scalloped", "Peter Pan", "Sewn On Stand"
                HistoricSewStandCollar(sBodyText)
                Exit Sub
            Case "Ruffle"
                HistoricSewRuffleCollar(sBodyText)
                Exit Sub
            Case "Flat", "Round"
                HistoricSewFlatCollar(sBodyText)
                Exit Sub
            ' Any other collar text writes nothing and leaves giStepCounter unchanged, so the
            ' guide sheet simply has no collar step.
            Case Else
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Reached only for the "Surcote 4" style. It writes one list, then a collar markings image,
    ''' the staystitching image and a make and attach image pair.
    ''' </summary>
    Friend Sub SewHistoricShirtCollar(ByRef sBodyText As String)

        'Collar Style-----------------------------------------------------------

        sStepTitle = "Sew Collar"

        ' The step counter advances once per step, before the title is inserted, as in every
        ' routine of this module.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Opens the list that CreateNumberedList closes below; every AppendListItem call between
        ' the two is numbered as part of this step.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neck seam.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)

        ' Only the numeric value 4 gets the sentence offering a rounded or square center front;
        ' every other value, 0 included, gets the plain wording.
        Select Case udtStyle.CollarStyle
            Case 4
                AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open.  Stitch following the rounded or square center front seam as desired. Trim and clip the seam.", sBodyText)
            Case Else
                AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
        End Select

        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
        AppendListItem("Clip the garment neck seam where needed.", sBodyText)
        AppendListItem("Baste the collar to the neck seam.", sBodyText)
        ' New instruction lines must be appended before this call, or they fall outside the
        ' numbered list.
        CreateNumberedList(sBodyText)

        ' Images are placed without sBodyText, so they follow a separate path from the text and
        ' are placed after the list has been closed.
        sImageName = udtImagePath.GuideSheets & "GENERAL\CollarMarkings.png"
        PlaceImageWithCaptionAbove(sImageName, "Collar Markings")

        InsertImageDivider()

        ' The staystitching illustration sits between the markings image and the shirt collar
        ' pair, mirroring the first list item.
        PlaceStaystitching()

        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeShirtCollar.png"
        sImageName2 = udtImagePath.GuideSheets & "COLLARS\SNG\SNGShirtCollar.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub


    ''' <summary>
    ''' Selected by the collar style "Ruffle"; the text never depends on the closure, only the
    ''' second image does.
    ''' </summary>
    Friend Sub HistoricSewRuffleCollar(ByRef sBodyText As String)

        'Collar Style-----------------------------------------------------------
        sClosure = GetGSHistoricCollarFrontClosureAbbr()

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Collar Facing---------------------------------------------------------
        InsertNote("Depending upon the selected collar width, this collar may be pressed so that it stands up around the neck or it may fold over at the neck seam.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neck seam.", sBodyText)

        AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
        AppendListItem("Trim the seams, turn the collar right side out and press.", sBodyText)
        ' Both the fractional and the decimal form of the gathering distance go to
        ' SetUnitTextPositions, whose returned text is spliced into the sentence.
        AppendListItem("Baste two rows of gathering stitches along the neck seam of the collar.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts and center backs.", sBodyText)
        AppendListItem("Pull up the gathering stitches to gather the collar evenly between each pinned section.", sBodyText)
        AppendListItem("Clip the garment neck seam where needed.", sBodyText)
        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
        CreateNumberedList(sBodyText)

        PlaceStaystitching()

        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeRuffleCollar.png"
        ' The closure abbreviation appears twice, once as folder and once as prefix. A missing
        ' abbreviation would break both parts of the path.
        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sClosure & "\" & sClosure & "RuffleCollar.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    ''' <summary>
    ''' Selected by the collar styles "Flat" and "Round". NeckFinish picks between two whole sets of
    ''' instructions and two image layouts.
    ''' </summary>
    Friend Sub HistoricSewFlatCollar(ByRef sBodyText As String)

        'Collar Style-----------------------------------------------------------
        sClosure = GetGSHistoricCollarFrontClosureAbbr()

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Collar Facing---------------------------------------------------------
        If udtStyle.NeckFinish = 0 Then
            InsertStepLabel("Prepare the Collar", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Staystitch the neck seam.", sBodyText)
            AppendListItem("Apply interfacing to the WRONG side of one collar piece.", sBodyText)
            AppendListItem("On the collar facing, turn up the bottom edge along the seam line and trim the seam.", sBodyText)
            AppendListItem("With RIGHT SIDES together, pin the collar sections matching the marking symbols. ", sBodyText)
            AppendListItem("Stitch around the collar leaving neck edge open.", sBodyText)
            AppendListItem("Trim and clip the seams.", sBodyText)
            AppendListItem("Turn the collar right side out and press.", sBodyText)
            CreateNumberedList(sBodyText)

            ' Each branch writes two labeled lists, and each list gets its own SetListCounter and
            ' CreateNumberedList pair so that numbering restarts under the second label.
            InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, center fronts, and shoulder seams.", sBodyText)
            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
            AppendListItem("Stitch the collar to the neck seam keeping the pressed edge free.", sBodyText)
            AppendListItem("Trim and clip the seam allowances and press seam toward the collar.", sBodyText)
            AppendListItem("Pin the pressed edge of the collar over the neck seam and top stitch close to the folded edge.", sBodyText)

            CreateNumberedList(sBodyText)

        Else
            InsertStepLabel("Prepare the Collar", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Staystitch the neck seam.", sBodyText)
            AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
            AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open.", sBodyText)
            AppendListItem("Trim and clip the seams.", sBodyText)
            AppendListItem("Turn the collar right side out and press.", sBodyText)
            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
            CreateNumberedList(sBodyText)

            InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, center fronts, and shoulder seams.", sBodyText)
            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
            CreateNumberedList(sBodyText)

        End If

        PlaceStaystitching()

        ' Repeats the NeckFinish test from above; both tests must stay in step, or the pictures
        ' will show a different method from the text.
        If udtStyle.NeckFinish = 0 Then
            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBPShirtCollar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()
            ' The no-facing case places two single images separated by a divider, instead of the
            ' side-by-side pair used in the other branch.
            sImageName = udtImagePath.GuideSheets & "COLLARS\" & sClosure & "\" & sClosure & "ShirtCollarNoFacing.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeShirtCollar.png"
            sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sClosure & "\" & sClosure & "ShirtCollar.png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Shared by the collar styles "Stand", "Scalloped", "Peter Pan" and "Sewn On Stand". All four
    ''' get identical text, and sCollar is what tells their images apart.
    ''' </summary>
    Friend Sub HistoricSewStandCollar(ByRef sBodyText As String)

        'Collar Style-----------------------------------------------------------
        sClosure = GetGSHistoricCollarFrontClosureAbbr()
        ' Must run before the image names are built, since sCollar is read only at the end of this
        ' routine.
        GetGSHistoricCollars(sCollar)

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Collar Facing---------------------------------------------------------
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neck seam.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open.", sBodyText)
        AppendListItem("Trim and clip the seams.", sBodyText)
        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
        AppendListItem("Clip the garment neck seam where needed.", sBodyText)
        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
        CreateNumberedList(sBodyText)

        PlaceStaystitching()

        ' With sCollar as Stand and sClosure as SNG, for example, the pair is
        ' COLLARS\MAKE\MakeStandCollar.png and COLLARS\SNG\SNGStandCollar.png.
        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollar & "Collar.png"
        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sClosure & "\" & sClosure & sCollar & "Collar.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    ''' <summary>
    ''' The image paths here are fixed under the NC folder and do not depend on the garment's
    ''' closure.
    ''' </summary>
    Friend Sub HistoricSewBindingWithTies(ByRef sBodyText As String)

        sStepTitle = "Bound Neckline with Tie Ends"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The staystitching instruction appears only in the text; this routine places no
        ' staystitching image.
        AppendListItem("Staystitch the neck seam through both thickeness if the garment, if lined.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the the binding along the neckline seam matching the raw edges and stitch ending at the center fronnt on each side.", sBodyText)
        AppendListItem("Trim the seam allowances and press up toward the binding.", sBodyText)
        AppendListItem("Fold in the raw edges on the short ends of the ties and along the long unstitched sides.", sBodyText)
        AppendListItem("Pin the folded edge along the neckline stitching.", sBodyText)
        AppendListItem("Topstitch the binding along each short and across the tie ends and neckline seam as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeOpenBackTieCollarNoFacing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NCOpenBackTieCollarNoFacing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Here the counter advances before the title is set, the reverse of the other routines; the
    ''' order has no effect because neither value is read until InsertStepTitle.
    ''' </summary>
    Friend Sub GatheredNeckBindingCollar(ByRef sBodyText As String)

        'Prepare the Collar-----------------------------------------------------------
        giStepCounter += 1

        sStepTitle = "Binding Collar"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neckline seam.", sBodyText)

        ' UClosure 0 or 6 joins the collar's short ends into a ring and presses the binding in
        ' half. Every other closure value folds it lengthwise and stitches both short ends
        ' instead.
        Select Case udtStyle.UClosure
            Case 0, 6
                AppendListItem("With RIGHT SIDES together, fold the collar in half and stitch the short ends together.", sBodyText)
                AppendListItem("Trim the seams and press open.", sBodyText)
                AppendListItem("With WRONG sides together, fold the neckline binding in half lengthwise matching the long raw edges and press.", sBodyText)
            Case Else
                AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
        End Select

        AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline and stitch.", sBodyText)
        AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)

        ' Only FNeckline 38 leaves the binding ends open and adds a drawstring line. Every other
        ' neckline stitches the tucked ends closed, so its list is one item shorter.
        Select Case udtStyle.FNeckline
            Case 38
                AppendListItem("Turn the binding to the inside tucking each raw short inside the binding leaving the ends open.", sBodyText)
                AppendListItem("The binding can be slip stitched, blind stitched or top stitched, as desired.", sBodyText)
                AppendListItem("Insert a drawstring into the binding.", sBodyText)
            Case Else
                AppendListItem("Turn the binding to the inside tucking each raw short inside the binding and stitch in place.", sBodyText)
                AppendListItem("The binding can be slip stitched, blind stitched or top stitched, as desired.", sBodyText)
        End Select

        CreateNumberedList(sBodyText)

        ' Uses the same two gathered binding images as HistoricSewBindingForGathers, so changing
        ' either file name affects both steps.
        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeGatheredNeckBinding.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\SNGGatheredNeckBinding.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Bound neckline over a gathered edge. The gathering stitches it pulls up are not written by
    ''' this routine, and it places no staystitching image.
    ''' </summary>
    Friend Sub HistoricSewBindingForGathers(ByRef sBodyText As String)

        sStepTitle = "Sew Bound Neckline"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the binding in half lengthwise.", sBodyText)
        AppendListItem("Stitch around the binding leaving the neckline edge open between the markings.", sBodyText)
        AppendListItem("Trim the seam allowances and clip to the the seam allowances at the markings.", sBodyText)
        AppendListItem("Press one seam allowance to the inside between the markings.", sBodyText)
        AppendListItem("Turn the binding right side out and press.", sBodyText)
        ' Gathering is controlled by the markings on the binding, so the neckline is drawn up to
        ' fit the binding rather than the binding being eased to the neckline.
        AppendListItem("With RIGHT sides together, pin the the binding along the neckline seam matching the raw edges,  pulling up the basting stitches to gather the neckline to fit the binding between the markings.", sBodyText)
        AppendListItem("Trim the seam allowances and press up toward the binding.", sBodyText)
        AppendListItem("Fold under the long remaining raw edge along the seam line and press.", sBodyText)
        AppendListItem("Pin the folded edge of the binding along the neckline stitching.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeGatheredNeckBinding.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\SNGGatheredNeckBinding.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Reached only for the "15th Gown" style. The collar is stitched to the wrong side and turned
    ''' outward, so the attach steps differ from the other collar routines.
    ''' </summary>
    Friend Sub HistoricSew15thGownCollar(ByRef sBodyText As String)

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The fur note comes before the list, and the interfacing item tells the reader to skip
        ' that step for fur.
        InsertNote("If using fur, consult additional resources on handling fur.", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the collar neck seam.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the collar facing. OMIT this step if using fur.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the collar to the collar facing leaving the neck seam open.", sBodyText)
        AppendListItem("Trim and clip the seams.", sBodyText)
        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        AppendListItem("Pin the RIGHT side of the COLLAR to the WRONG side of the GARMENT along the neck seam.", sBodyText)
        AppendListItem("Trim and finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clip the seams at shoulder and center front markings and at center back.", sBodyText)
        AppendListItem("Turn the collar to the outside of the garment over the seam allowances and press.", sBodyText)
        AppendListItem("Clean finish the center front seams below the collar.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A single make image is placed, with no staystitching picture and no closure-specific
        ' image.
        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make15thGownCollar.png"
        PlaceImageWithCaptionAbove(sImageName, "")


    End Sub

    ''' <summary>
    ''' Reached only for "17th Early Gown 2". The text matches the facing branch of
    ''' HistoricSewFlatCollar, but the image is a single fixed file.
    ''' </summary>
    Friend Sub HistoricSew17thEarlyGown2Collar(ByRef sBodyText As String)

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Prepare the Collar", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neck seam.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open.", sBodyText)
        AppendListItem("Trim and clip the seams.", sBodyText)
        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The second labeled list is opened again with SetListCounter, so its numbering starts
        ' afresh under its own heading.
        InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, center fronts, and shoulder seams.", sBodyText)
        AppendListItem("Clip the garment neck seam where needed.", sBodyText)
        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
        CreateNumberedList(sBodyText)

        PlaceStaystitching()

        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make17thEarlyGown2Collar.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Reached for the "Egyptian Sheath" and "19th Mid Gown 1" styles. The collar is finished as a
    ''' separate piece with its own fastenings and is never sewn to the neck seam.
    ''' </summary>
    Friend Sub SewDetachedCollar(ByRef sBodyText As String)

        sStepTitle = "Sew Collar"

        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of one collar section. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the collar.", sBodyText)
        AppendListItem("Apply lace, ruffles, or other trim to the neckline or style line edge, as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the collar facing to the collar as shown leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the curves, turn right side out, and press.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        AppendListItem("Attach buttons and buttonholes, Velcro, or hooks and eyes as desired to close the collar.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The file name is built from the collar style text. A style of Round, for example, gives
        ' COLLARS\MAKE\MakeRoundDetachedCollar.png, so an image must exist for each collar style
        ' text used with these two styles.
        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & udtStyleText.CollarStyle & "DetachedCollar.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

End Module
