''' <summary>
''' Builds the skirt-sewing step of a guide sheet for historic garment styles by appending numbered
''' sewing instructions to a caller-supplied text buffer and then placing one or more illustrations.
''' Every routine follows the same order: it advances the global step counter, inserts an image
''' divider, adds the step title, opens a list with SetListCounter, appends items, closes the list
''' with CreateNumberedList, and then places images. The module fields sStepTitle and sImageName are
''' reused as scratch values across calls. Style choices read the global udtStyleText.UStyle, and
''' image paths start from udtImagePath.GuideSheets.
''' </summary>
Module modGSHistoricSkirts

    ''' <summary>
    ''' Overwritten by each routine just before InsertStepTitle, so it carries no state from one
    ''' call to the next.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Holds the path of the last image placed; each routine sets it right before passing it to
    ''' PlaceImageWithCaptionAbove.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span handed to every SetListCounter call in this module; it is kept as text, not a
    ''' number.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"


    ''' <summary>
    ''' Chooses the instruction list by exact style name, then chooses the image in a second,
    ''' separate match; sBodyText is ByRef so the appended text reaches the caller.
    ''' </summary>
    Friend Sub HistoricSewSkirtSeams(ByRef sBodyText As String)

        ' Spaces are stripped only to form a fallback image file name; the Select statements below
        ' still match the original name with spaces.
        Dim sUStyle = Replace(udtStyleText.UStyle, " ", "")

        ' Each routine in this module advances the shared counter once, before anything is written
        ' for the step.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Skirt Seams"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        ' Items appended after this call are collected until CreateNumberedList closes the list
        ' below.
        SetListCounter(True, sColSpan, sBodyText)

        ' Matching is on the whole style string, spaces included; any style not named here,
        ' petticoats among them, gets the four generic items under Case Else.
        Select Case udtStyleText.UStyle
            Case "Dirndl"
                AppendListItem("With RIGHT sides together, stitch the skirt sections along the sideseams from the hem to the waistline.", sBodyText)
                AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
            ' These two styles get a single center-front item and no seam-finish item.
            Case "15th Gown", "16th Empire Gown"
                AppendListItem("With RIGHT sides together, stitch the skirt sections along the center front seam from the hem to the waistline.", sBodyText)
            Case "16th Mid Gown"
                AppendListItem("With RIGHT sides together, stitch the skirt sections along the center front seam from the hem to the waistline.", sBodyText)
                AppendListItem("Stitch the skirt sections together along the center back seam from the hem to the circle marking and backstitch.", sBodyText)
                AppendListItem("Clip the center back seam at the marking symbol, to but not through the stitching.", sBodyText)
                AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
            ' The order matters because the flounce and the skirt are each seamed before they are
            ' layered and eased together at the waist.
            Case "19th Mid Gown 2"
                AppendListItem("With RIGHT sides together, stitch the flounce sections along the center front seam from the hem to the waistline.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the skirt sections along the center front seam from the hem to the waistline.", sBodyText)
                AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
                AppendListItem("With the WRONG side of the FLOUNCE against the RIGHT side of the SKIRT, pin the flounce to the skirt around the waistline seam.  The flounce should be on top of the skirt.", sBodyText)
                ' The same distance is passed in a fractional and a decimal form (1/8 and 0.3
                ' here, 2 and 5 later), and SetUnitTextPositions picks which one appears.
                AppendListItem("Baste two rows of ease stitches along the waistline seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            ' These styles have no center-front item; they start with the center-back seam.
            Case "17th Mantua", "18th Late Gown"
                AppendListItem("Stitch the skirt sections together along the center back seam from the hem to the circle marking and backstitch.", sBodyText)
                AppendListItem("Baste the center back seam from the circle marking to the waistline.", sBodyText)
                AppendListItem("Baste two rows of ease stitches along the waistline seam breaking the stitches at the center back seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("Press the center back seam open and finish the seam allowances.", sBodyText)
            ' This is the fallback for every style not listed above.
            Case Else
                AppendListItem("With RIGHT sides together, stitch the skirt sections along the center front seam from the hem to the waistline.", sBodyText)
                AppendListItem("Stitch the skirt sections together along the center back seam from the hem to the circle marking and backstitch.", sBodyText)
                AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
                AppendListItem("DO NOT trim seam allowance above clip at center back.", sBodyText)
        End Select
        ' The list is closed before any image is placed, so the illustration follows the finished
        ' instructions.
        CreateNumberedList(sBodyText)

        ' These cases do not mirror the text cases: "Dirndl" has its own text but falls through to
        ' the generic image, while the petticoats use the generic text but share a placket image.
        Select Case udtStyleText.UStyle
            Case "15th Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\15thGownSkirt.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case "16th Empire Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\16thEmpireGownSkirt.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case "16th Mid Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\FifteenGownSkirtSeams.png"
                PlaceImageWithCaptionAbove(sImageName)
            ' The two styles share one image, just as they share one instruction list.
            Case "17th Mantua", "18th Late Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\17thMantuaSkirt.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case "19th Mid Gown 2"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\19thMidGown2Skirt.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case Else
                ' This nested match only picks the file name; the image is placed once, after it.
                Select Case udtStyleText.UStyle
                    Case "Darted Petticoat", "Petticoat", "Ruffled Petticoat"
                        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\SkirtSideseamsWithPlacket.png"
                    Case Else
                        ' For example, "Dirndl" misses every case above, so the path becomes
                        ' GuideSheets & "HISTORIC\SKIRTS\DirndlSideseams.png".
                        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\" & sUStyle & "Sideseams.png"
                End Select
                PlaceImageWithCaptionAbove(sImageName)
        End Select

    End Sub
    ''' <summary>
    ''' Writes one step with three labeled parts; each label gets its own list, which is opened and
    ''' closed before the next label is inserted.
    ''' </summary>
    Friend Sub HistoricSewTriangleSkirt(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Skirt"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        ' The label is written before its list is opened, so it sits above that list's items.
        InsertStepLabel("Prepare the Overskirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Trim the OVERSKIRT sections along the marked line.", sBodyText)
        AppendListItem("Clean finish the center front seams as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Prepare the Underskirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Items 1 and 2 are alternatives that depend on whether the underskirt was cut on the
        ' fold; both are always listed.
        AppendListItem("With RIGHT sides together, stitch the UNDERSKIRT center front seam if the underskirt was not cut on the fold just to the seamline at the waist and backstitch.", sBodyText)
        AppendListItem("If the underskirt was cut on the fold, stitch a row of reinforcement stitches for " & SetUnitTextPositions("2", "5") & " on either side of center front and then clip to but not through the stitching at the center front.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn both the underskirt and the overskirt right side out.", sBodyText)
        AppendListItem("With the RIGHT side of the UNDERSKIRT against the WRONG side of the OVERSKIRT, insert the underskirt down inside the overskirt matching the center seams and waistline raw edges and pin together.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the waistline seam though both underskirt and overskirt.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A single image follows all three lists rather than one image per part.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\TriangleSkirt.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub
    ''' <summary>
    ''' Has no style branching; every caller gets the same six items and the same image, whatever
    ''' UStyle holds.
    ''' </summary>
    Friend Sub HistoricSewCircleOverSkirt(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Skirt"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the skirt lining to the skirt matching the raw edges and marking symbols.", sBodyText)
        AppendListItem("Stitch along the lining to the skirt along the center front seam, hemline, and center back seam to the marking rectangle.", sBodyText)
        AppendListItem("Clip the seam allowance diagonally at the rectangle marking to but not through the stitching.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the skirt right side out and press.", sBodyText)
        AppendListItem("DO NOT trim the seam allowance between the waistline and rectangle marking", sBodyText)
        ' Easing is the last item because it comes after the lined skirt has been turned and
        ' pressed.
        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The image file here is fixed and does not depend on the current style.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\17thEarlyGown1Skirt.png"
        PlaceImageWithCaptionAbove(sImageName)
    End Sub
    ''' <summary>
    ''' Covers both the gathered skirt and its tie waistband in one continuous list of fifteen
    ''' items, with no labels.
    ''' </summary>
    Friend Sub HistoricSewCircleSkirtWithTieWaist(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Skirt"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Ease stitches come first because the waistband steps further down pull up these stitches
        ' to gather the waist.
        AppendListItem("Baste two rows of ease stitches between the markings along the waistline seams on both skirt sections.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the sideseams.", sBodyText)
        AppendListItem("Stitch along the seamlines from the hem to the markings and backstitch.", sBodyText)
        AppendListItem("Clip the seam allowance at the marking to but not through the stitching.", sBodyText)
        AppendListItem("Apply desired seam finish from the hem to the markings and press the seams.", sBodyText)
        AppendListItem("Clean finish the seam allowances separately from the rectangle markings to the waistline.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise and stitch from the fold to each circle marking as shown.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the corners.", sBodyText)
        AppendListItem("Clip through the seam allowances at both circle markings.", sBodyText)
        AppendListItem("Turn the waistband right side out and press.", sBodyText)
        AppendListItem("Turn one raw edge between the circles to the inside of the waistband and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the waistband to the one side of the skirt waistline matching the raw edges and the circle markings at the clean finished opening on each side.", sBodyText)
        ' This depends on the basting from item 1 and on the edge folded in item 11 being kept
        ' free, which item 15 then stitches down.
        AppendListItem("Pull up the basting stitches to gather the skirt waistline to the waistband, pin, and stitch being careful not to catch the folded edge of the waistband.", sBodyText)
        AppendListItem("Trim the seams and press the seam allowances up inside the waistband.", sBodyText)
        AppendListItem("Stitch the folded edge over the stitching line to close the waistband.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The image file here is fixed and does not depend on the current style.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\17thEarlyGown1Underskirt.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Writes two labeled lists, one for the underskirt and one for the overskirt, followed by four
    ''' captioned images separated by dividers.
    ''' </summary>
    Friend Sub HistoricSewOverSkirt(ByRef sBodyText As String)

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Skirt"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Under Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the skirt sections together along the sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        ' Stitching stops at the marking, and the next item bastes the rest, which leaves an
        ' opening above the marking.
        AppendListItem("With RIGHT sides together, stitch the skirt together along the center back seam from the hem to the marking.", sBodyText)
        AppendListItem("Baste from the circle marking to the waistline", sBodyText)
        AppendListItem("Press the seam open and finish the seam allowances separately.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Overskirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the overskirt back along the center back seam from the hem to the circle marking.", sBodyText)
        AppendListItem("Clean finish the opening above the circle marking on both sides of the seam.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Make two rows of basting stitches along the sideseam of the overskirt back as shown.", sBodyText)
        ' Gathering happens while the seam is sewn, using the basting rows from the previous item.
        AppendListItem("With RIGHT sides together, stitch the overskirt front to the overskirt back along the sideseams pulling up the basting stitches to gather the back to fit and distributing the fullness evenly.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        ' Layering is the last step and comes only after both skirts are fully seamed, so the
        ' waist basting below joins finished pieces.
        AppendListItem("With the WRONG side of the overskirt against the RIGHT side of the under skirt, lay the overskirt on top of the underskirt matching seams and centers.", sBodyText)
        AppendListItem("Make two rows of basting stitches along the waistline seam on the front and back through both thicknesses.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\19thLateGownSkirt1.png"
        ' The second argument is a caption; the other routines pass only the path, so that
        ' argument is optional.
        PlaceImageWithCaptionAbove(sImageName, "Make Under Skirt")
        ' Dividers go only between images; the last image is not followed by one, and the next
        ' step's own InsertImageDivider comes after it.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\19thLateGownSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Over Skirt Back and Sides")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\19thLateGownSkirt3.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Overskirt")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\19thLateGownSkirt4.png"
        PlaceImageWithCaptionAbove(sImageName, "Finish Skirt")

    End Sub

End Module
