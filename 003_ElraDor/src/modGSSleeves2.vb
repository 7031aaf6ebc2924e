''' <summary>
''' Builds the sleeve and armhole part of a sewing guide sheet. Each routine reads the global style
''' settings (udtStyle, udtStyleText, gbShirtSleeve, gbSmallPatterns), picks the instruction
''' sentences to pass with the by-reference sBodyText to the list and title helpers, and picks the
''' guide-sheet image paths to place. A routine that writes a full step keeps one order: raise
''' giStepCounter, insert an image divider, insert the title, open a list with SetListCounter or
''' SetBulletListCounter, append items, close it with CreateNumberedList or CreateBulletList, then
''' place images. The set-in cap routines and SewSleeveUnderarmSeam only append items, so their
''' caller must open the numbered list before them and close it after. SewShirtSleeveSeam calls the
''' convertible, hem, godet, picture and side-seam routines in a fixed order, and the module-level
''' title and image fields are scratch values that each routine overwrites before use.
''' </summary>
Friend Module modGSSleeves2
    ''' <summary>
    ''' Title of the step being written. Each step routine assigns it just before InsertStepTitle,
    ''' so an earlier value never carries into a new step.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Path for single-image placements. Each PlaceImageWithCaptionAbove call here is preceded by
    ''' an assignment to it on every path, so no call places a path left over from an earlier
    ''' routine.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Left-hand picture of a side-by-side pair passed to PlaceImagesTwoWithCaption. It is assigned
    ''' immediately before each such call.
    ''' </summary>
    Private sImageName1 As String = ""
    ''' <summary>
    ''' Right-hand picture of a pair. SetInSleevePics derives it from the sleeve seam type and may
    ''' clear it, then reuses it across many style cases. ShirtSleevePics overwrites it for some
    ''' styles, so its value holds only within one call.
    ''' </summary>
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Column-span value handed to every SetListCounter and SetBulletListCounter call in the
    ''' module, so all lists share one span. Being ReadOnly, no routine can change it for the
    ''' others.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"


    ''' <summary>
    ''' Appends the steps for an eased set-in sleeve cap to a numbered list that is already open; it
    ''' starts no list or step of its own. With a gusset, the gusset is sewn into the lower armhole
    ''' first and the sleeve is matched to its top. Without one, the sleeve underarm seam meets the
    ''' side seam directly. Both paths end with the same trim and press items.
    ''' </summary>
    Friend Sub SewSmoothSleeveCap(ByRef sBodyText As String)
        'insert setting in sleeve
        If udtStyle.SleeveGusset Then
            ' The gusset is stitched into the lower armhole, between the filled circle and filled
            ' rectangle markings, first. The following items can then match the sleeve underarm
            ' seam to the top of the gusset.
            AppendListItem("With RIGHT sides together, pin one side of the sleeve gusset to the lower part of the GARMENT armhole seam matching the circle marking to the underarm seam and the filled rectangle and circle markings on the front and back sleeve caps and stitch securely from the filled circle marking to the filled rectangle marking.", sBodyText)
            AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the sleeve underarm seam to the top of gusset.", sBodyText)
            AppendListItem("Pin the sleeve cap to the upper armhole between the filled circle and filled rectangle markings and the lower sleeve to the center top of the gusset.", sBodyText)
            ' This branch eases the cap rather than gathering it as SewGatheredSleeveCap does, and
            ' pairs that with a check for puckers.
            AppendListItem("Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
            ' SetUnitTextPositions gets two forms of the same distance. The text it returns is
            ' concatenated between the two halves of the sentence.
            AppendListItem("Stitch the sleeve into the armhole and the top of the gusset being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        Else
            ' The no-gusset path has four items instead of five, because there is no gusset to
            ' attach and the side seam is matched to the sleeve underarm seam.
            AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.", sBodyText)
            AppendListItem("Pin the sleeve to the bodice from the underarm seam to the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.", sBodyText)
            AppendListItem("Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
            AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        End If
        ' Both branches share these two items, so every call ends with the same trim and press
        ' steps whatever the gusset setting.
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
    End Sub


    ''' <summary>
    ''' Has the same shape as SewSmoothSleeveCap, for a gathered cap. It also only appends to an
    ''' open numbered list. It tells the sewer to gather rather than ease and to hold the fabric on
    ''' both sides of the needle instead of checking for puckers. Its last two items are word for
    ''' word the same as in SewSmoothSleeveCap.
    ''' </summary>
    Friend Sub SewGatheredSleeveCap(ByRef sBodyText As String)
        'pin and stitch sleeve to bodice
        If udtStyle.SleeveGusset Then
            AppendListItem("With RIGHT sides together, pin one side of the sleeve gusset to the lower part of the GARMENT armhole seam matching the circle marking to the underarm seam and the filled rectangle and circle markings on the front and back sleeve caps and stitch securely from the filled circle marking to the filled rectangle marking.", sBodyText)
            AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the sleeve underarm seam to the center top of gusset.", sBodyText)
            AppendListItem("Pin the sleeve cap to the upper armhole between the filled circle and filled rectangle markings and the lower sleeve to the top of the gusset.", sBodyText)
            AppendListItem("Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
            AppendListItem("Stitch the sleeve into the armhole and the top of the gusset holding the fabric on both sides of the needle to catch the gathers properly." & "  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        Else
            ' Without a gusset, the rectangle and circle cap markings are pinned to the armhole
            ' markings first. The shoulder and side seams are then matched in the next item.
            AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the front rectangle and back circle markings to the corresponding front and back armhole markings.", sBodyText)
            AppendListItem("Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.", sBodyText)
            AppendListItem("Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
            AppendListItem("Stitch the sleeve into the armhole holding the fabric on both sides of the needle to catch the gathers properly." & "  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        End If
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
    End Sub


    ''' <summary>
    ''' Appends five steps for a circular sleeve cap to an open numbered list. Unlike the other cap
    ''' routines, it ignores the gusset setting, has no basting or gathering item, and its trim item
    ''' has no marking limit.
    ''' </summary>
    Friend Sub SewCircleSleeveCap(ByRef sBodyText As String)
        AppendListItem("Reinforce the sleeve seam and clip to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the sleeve seam line with the armhole seamline.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers." & "  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
    End Sub


    ''' <summary>
    ''' Appends the underarm-seam steps for one sleeve to an open numbered list. It chooses one
    ''' branch in a fixed order of precedence, or appends nothing at all.
    ''' </summary>
    Friend Sub SewSleeveUnderarmSeam(ByRef sBodyText As String)
        'clean or serge finish the underarm seam
        'with right sides together, stitch the sleeve underarm seam
        If udtStyle.SleeveHemShape = eSleeveHemShape.P_TAPERED_CIRCLE_MIDARM Then Exit Sub

        ' A tapered circle midarm hem returns above before any text is added. Next, the
        ' side-placket garment style is tested before any sleeve seam type. A side-placket garment
        ' therefore gets the placket steps even when its sleeve has an elbow or wrist dart.
        If udtStyleText.UStyle = "Side Placket" Then
            AppendListItem("Interface the placket sections, if desired.", sBodyText)
            AppendListItem("Turn under the seam allowances on each side of the front and back and press.  Trim the seam allowances to one half the width.", sBodyText)
            AppendListItem("Fold each side of the seam along the marked foldlines encasing the raw edges and press.", sBodyText)
            AppendListItem("Top stitch close to the folded edge.", sBodyText)
            AppendListItem("Attach snaps, buttons, snap tape, or hook and loop tape as desired.", sBodyText)
        ElseIf udtStyle.SleeveSeam = eSleeveSeam.P_ELBOWDART_UPPERARM Then
            ' The dart items come before the fold, so the dart is already stitched when the
            ' underarm seam is sewn.
            AppendListItem("Fold and stitch the elbow dart and press down.", sBodyText)
            AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
            AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
            AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        ElseIf udtStyle.SleeveSeam = eSleeveSeam.P_WRISTDART_UPPERARM Then
            ' The wrist-dart variant follows the same pattern as the elbow dart, plus an item on
            ' which way to press the dart seam.
            AppendListItem("Fold and stitch the wrist dart along the seam line.", sBodyText)
            AppendListItem("Apply desired seam finish and press dart seam towards back underarm.", sBodyText)
            AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
            AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
            AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        ElseIf udtStyle.SleeveSeam = eSleeveSeam.P_ELBOWSEAM_HEMCURVE Then
            ' Elbow-seam sleeves sew the underarm seam in one pass that pivots at the elbow point,
            ' so there is no separate dart item.
            AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
            AppendListItem("Stitch the underarm seam along the seam line pivoting at the elbow point.", sBodyText)
            AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        ElseIf Not (udtStyle.SleeveHemShape = eSleeveHemShape.P_GATHERED_DOLMAN OrElse
                    udtStyle.SleeveHemShape = eSleeveHemShape.P_TAPERED_DOLMAN OrElse
                    udtStyle.SleeveHemShape = eSleeveHemShape.P_TAPERED_DOLMAN_MIDARM OrElse
                    udtStyle.SleeveHemShape = eSleeveHemShape.P_TAPERED_CIRCLE_MIDARM) Then
            ' The default seam items apply only when the hem shape is none of the listed dolman
            ' and circle shapes. For example, a straight sleeve seam with a tapered dolman hem
            ' appends nothing at all here.
            AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
            AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
            AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        End If
    End Sub


    ''' <summary>
    ''' Writes a full "Sleeve and Armhole Markings" step that explains the filled rectangle and
    ''' filled circle symbols, with an image. For the listed sleeve styles it does nothing, and the
    ''' step counter is left unchanged.
    ''' </summary>
    Friend Sub SleeveMarkings(ByRef sBodyText As String)
        Select Case udtStyle.SleeveStyle
            ' These styles write no markings step. The empty Case is what keeps them out of Case
            ' Else.
            Case eSleeveType.P_FACING, eSleeveType.P_CIRCLE, eSleeveType.P_OFFSET_CIRCLE, eSleeveType.P_HALF_CIRCLE, eSleeveType.P_VICTORIAN, eSleeveType.P_SMOOTH, eSleeveType.P_DRAPED

            Case Else
                ' The counter rises only inside Case Else, so the styles listed above leave
                ' giStepCounter as it was.
                giStepCounter = giStepCounter + 1
                sStepTitle = "Sleeve and Armhole Markings"

                ' The divider goes in before the title, as in every step routine in this module.
                InsertImageDivider()

                InsertStepTitle(sStepTitle, sBodyText)
                InsertNote("Sleeves are marked as follows:", sBodyText)
                ' The two symbol explanations form a bullet list, so they are opened with
                ' SetBulletListCounter and closed with CreateBulletList rather than with the
                ' numbered-list calls.
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItem("The FRONT ARMHOLE and FRONT SLEEVE CAP will be marked with a filled rectangle.", sBodyText)
                AppendBulletItem("The BACK ARMHOLE and BACK SLEEVE CAP will be marked with a filled circle.", sBodyText)
                CreateBulletList(sBodyText)

                ' These notes follow the closed bullet list, so they sit outside it.
                InsertNote("The armscye markings indicate the front and back patterns.  They are NOT matched together.  They are matched with markings on the sleeve cap.", sBodyText)
                InsertNote(" Ease stitching for the sleeve cap is sewn between the two small dots on the front and back sleeve cap.", sBodyText)

                ' The path is a relative name appended to the guide-sheet image root held in
                ' udtImagePath.GuideSheets, the same root every image path in this module starts
                ' from.
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveMarkings.png"
                PlaceImageWithCaptionAbove(sImageName, "")

        End Select

    End Sub


    ''' <summary>
    ''' Writes a complete "Sew Shoulder Capelet Sleeve" step: eleven numbered items covering the
    ''' facing, turning, armhole binding and top-stitching the sleeve onto the bodice, followed by
    ''' one image. Its items are the same as those in SewCrescentSleeve; the two differ only in
    ''' title and image file.
    ''' </summary>
    Friend Sub SewShoulderCapeletSleeve(ByRef sBodyText As String)
        'stitch the sleeve to the front bodice
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Shoulder Capelet Sleeve"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' Opens the numbered list that CreateNumberedList closes below. Every AppendListItem in
        ' between belongs to this step.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together pin the sleeve facing to the sleeve.", sBodyText)
        AppendListItem("Stitch around the sleeve along the seam line leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the curves, and trim the corners diagonally.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed and top stitch, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the armhole binding along the armhole seam.", sBodyText)
        AppendListItem("Trim the seam and clip the curves.", sBodyText)
        AppendListItem("Turn the binding to the inside and press.", sBodyText)
        AppendListItem("Stitch to secure the binding in place.", sBodyText)
        ' The sleeve is lapped wrong side onto the bodice right side and top-stitched, rather than
        ' being seamed into the armhole as in the set-in cap routines.
        AppendListItem("Pin the WRONG SIDE of the sleeve to the RIGHT SIDE of the front and back bodice matching the marking symbols and marking lines.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CapeletSleeves.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Writes the "Sew Crescent Sleeve" step. It has the same eleven items as
    ''' SewShoulderCapeletSleeve, with only the title and image path differing.
    ''' </summary>
    Friend Sub SewCrescentSleeve(ByRef sBodyText As String)
        'stitch the sleeve to the front bodice
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Crescent Sleeve"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together pin the sleeve facing to the sleeve.", sBodyText)
        AppendListItem("Stitch around the sleeve along the seam line leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams, clip the curves, and trim the corners diagonally.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed and top stitch, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the armhole binding along the armhole seam.", sBodyText)
        AppendListItem("Trim the seam and clip the curves.", sBodyText)
        AppendListItem("Turn the binding to the inside and press.", sBodyText)
        AppendListItem("Stitch to secure the binding in place.", sBodyText)
        AppendListItem("Pin the WRONG SIDE of the sleeve to the RIGHT SIDE of the front and back bodice matching the marking symbols and marking lines.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CrescentSleeves.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Writes the "Sew Cape Sleeve" step with one image. Its four items finish the cape edges,
    ''' reinforce and clip the seam corner, baste the cape to the front bodice, and then join the
    ''' back bodice to the front at the shoulders.
    ''' </summary>
    Friend Sub SewCapeSleeve(ByRef sBodyText As String)
        'stitch the sleeve to the front bodice
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Cape Sleeve"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the sleeve overarm seam and the sleeve hemline.", sBodyText)
        AppendListItem("Reinforce the corner of the sleeve seam and clip to, but not through, the reinforcement stitches.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the cape sleeve to the front bodice matching the shoulder seam and front armhole and baste in place.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the back bodice to the front matching the shoulder seams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CapeSleeves.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Writes a one-item "Finish Armholes" step with one image. For small patterns, the
    ''' DollsConstructionNotes text for "Clean Finish Armholes" is added between the title and the
    ''' list.
    ''' </summary>
    Friend Sub CleanFinishArmholes(ByRef sBodyText As String)
        'finish the armholes
        giStepCounter = giStepCounter + 1
        sStepTitle = "Finish Armholes"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' The small-pattern notes are inserted after the title and before the list opens, so they
        ' never land inside the numbered list.
        If gbSmallPatterns Then DollsConstructionNotes("Clean Finish Armholes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish or apply bias binding or decorative serging to finish the armholes.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CleanFinishArmholes.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Writes the "Sleeve Binding" step. Side-placket garments get four binding items and their own
    ''' image. Every other garment gets seven items, which first join the binding's short ends and
    ''' fold it lengthwise before sewing it to the armhole.
    ''' </summary>
    Friend Sub BoundArmholes(ByRef sBodyText As String)
        'finish the armholes
        giStepCounter = giStepCounter + 1
        sStepTitle = "Sleeve Binding"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        If gbSmallPatterns Then DollsConstructionNotes("Bound Armholes", sBodyText)

        ' Both branches assign sImageName, so the single placement after End Select always
        ' receives a path chosen in this routine.
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the armhole seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the binding to the armhole seam.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the curves.", sBodyText)
                AppendListItem("Turn the binding to the inside and stitch in place.", sBodyText)
                CreateNumberedList(sBodyText)

                sImageName = udtImagePath.GuideSheets & "SLEEVES\SidePlacketArmholeBinding.png"

            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the armhole seam.", sBodyText)
                AppendListItem("With RIGHT sides together, fold the armhole facing in half matching the short ends and stitch the short ends.", sBodyText)
                AppendListItem("Trim the seam allowances and press.", sBodyText)
                AppendListItem("With WRONG sides together, fold the armhole facing in half lengthwise matching the long raw edges and press.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the binding to the armhole seam.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the curves.", sBodyText)
                AppendListItem("Turn the binding to the inside and stitch in place.", sBodyText)
                CreateNumberedList(sBodyText)

                sImageName = udtImagePath.GuideSheets & "SLEEVES\BoundArmholes.png"

        End Select

        ' One placement serves both branches. A new Case must also set sImageName, or this call
        ' would place whatever path an earlier routine left in the field.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Writes the "Convertible Sleeve" step for detachable sleeves. An opening list covers ease
    ''' stitches and underarm seams. Separate sub-labelled lists then cover the upper and lower
    ''' sleeve parts with zipper instructions, each preceded by a bullet that marks where to stop if
    ''' other closures replace the zipper. Three images follow in a fixed order.
    ''' </summary>
    Friend Sub SewConvertibleSleeve(ByRef sBodyText As String)
        'sew the two sled sleeve sections

        sStepTitle = "Convertible Sleeve"

        ' Here the counter rises after the title is set instead of before. The order has no
        ' effect, because neither line reads the value the other sets.
        giStepCounter = giStepCounter + 1
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' The first numbered list covers ease basting and underarm seams for both the upper and
        ' lower sleeves, before the sub-labelled parts.
        SetListCounter(True, sColSpan, sBodyText)
        ' The two rows of ease stitches sit at different distances. The second distance goes
        ' through SetUnitTextPositions like every other measurement in the module.
        AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles)." & "  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together fold the upper and lower sleeves in half matching and pinning the underarm seam lines.", sBodyText)
        AppendListItem("Stitch the underarm seams along the seam line on the upper and lower sleeves.", sBodyText)
        AppendListItem("Apply desired seam finish and press the underarm seams flat.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Each bullet list is opened and closed on its own between numbered lists, so bullets
        ' never mix into a numbered sequence.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("Instructions show how to insert a separating zipper.  Attach snaps, snap tape, or Velco instead, if desired.", sBodyText)
        CreateBulletList(sBodyText)

        ' InsertStepLabel adds a sub-heading inside the same step, and the counter is not raised
        ' for it.
        InsertStepLabel("Sew Upper Sleeve", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The hem is folded up before any zipper work. The bullet after it marks this as the last
        ' upper-sleeve item for sewers who skip the zipper.
        AppendListItem("With WRONG sides together, fold up the bottom edge of the upper sleeve " & SetUnitTextPositions("3/4", "2") & ", press and stitch close to the folded edge.", sBodyText)
        CreateNumberedList(sBodyText)

        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("Stop here for upper sleeve and attach snaps, buttons, snap tape, or hook and loop here if a zipper is not desired.", sBodyText)
        CreateBulletList(sBodyText)

        ' A new numbered list starts after the stop bullet, so the zipper items are listed apart
        ' from the hem item above.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Separate the zipper and use the half without the zipper slider for the upper sleeve.", sBodyText)
        AppendListItem("With the zipper face down, align the zipper tape with the bottom folded edge of the sleeve.  ", sBodyText)
        AppendListItem("The bottom edge of the zipper should be placed at the underarm seam and pinned going around the back to the front.", sBodyText)
        AppendListItem("If the zipper is too long and cannot be shortened, overlap the top of the zipper below the bottom edge of the zipper, as shown.", sBodyText)
        AppendListItem("If the zipper is the correct length, butt top and bottom edges of the zipper together.", sBodyText)
        AppendListItem("Stitch around the zipper tape along the center of the zipper tape.", sBodyText)
        ' Each of the fold and stitch distances is passed to SetUnitTextPositions in two forms,
        ' and the returned text is spliced into the sentence.
        AppendListItem("Fold the zipper tape to the inside of the upper sleeve " & SetUnitTextPositions("1 1/4", "3") & ".", sBodyText)
        AppendListItem("Stitch " & SetUnitTextPositions("1", "2.5") & " from the folded edge.", sBodyText)
        AppendListItem("Repeat for the other upper sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The lower-sleeve part repeats the upper pattern: a one-item list, a stop bullet, then
        ' the zipper list.
        InsertStepLabel("Sew Lower Sleeve", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Serge or overcast the upper raw edges on the lower sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("Stop here for lower sleeve and attach snaps, buttons, snap tape, or hook and loop here if a zipper is not desired.", sBodyText)
        CreateBulletList(sBodyText)

        ' The lower-sleeve zipper list mirrors the upper one, but it uses the half with the slider
        ' and stitches close to the teeth with a zipper foot instead of at a set distance from the
        ' fold.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Place the zipper half with the zipper slider along the upper raw edge of the lower sleeve positioned to match the zipper on the upper sleeve.  The top of the zipper should be on the front sleeve at the outseam.", sBodyText)
        AppendListItem("If the zipper is too long and cannot be shortened, overlap the top of the zipper above the bottom edge of the zipper, as shown.", sBodyText)
        AppendListItem("If the zipper is the correct length, butt top and bottom edges of the zipper together.", sBodyText)
        AppendListItem("Stitch around the zipper tape along the center of the zipper tape.", sBodyText)
        AppendListItem("Fold the zipper tape to the inside of the lower sleeve along the seam line.", sBodyText)
        AppendListItem("Stitch close to the zipper teeth with a zipper foot.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The three images are placed one after another with no divider between them, after every
        ' list of the step.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\ConvertibleSleeves1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "SLEEVES\ConvertibleSleeves2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "SLEEVES\ConvertibleSleeves3.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


    ''' <summary>
    ''' Runs the shirt-sleeve sequence. Detachable sleeves get only the convertible step, followed
    ''' by either the hem-shape step or the cuff step. Otherwise, a hem facing or godet step comes
    ''' first for the matching hem shapes. Then comes a "Sew Sleeve" step whose items depend on the
    ''' sleeve style, then the shirt-sleeve pictures, and last the side-seam step unless the garment
    ''' is a side-placket style.
    ''' </summary>
    Friend Sub SewShirtSleeveSeam(ByRef sBodyText As String)
        'stitch the sleeve together
        Dim sStyle As String
        ' The shirt-sleeve style text is read once here. It is used only later, by
        ' ShirtSleevePics, to name the seam image.
        sStyle = GetGSShirtSleeveStyle()

        If udtStyle.SleeveDetachable Then
            SewConvertibleSleeve(sBodyText)

            ' A SleeveCuff of zero selects the hem-shape step, and any other value selects the
            ' cuff step.
            If udtStyle.SleeveCuff = 0 Then
                SewSleeveHemShape(sBodyText)
            Else
                SewSleeveCuffs(sBodyText)
            End If

        Else

            ' These hem-shape routines run before the "Sew Sleeve" step, so their text comes first
            ' in sBodyText. A hem shape not listed here adds nothing at this point.
            Select Case udtStyle.SleeveHemShape
                Case eSleeveHemShape.P_GATHERED_DOLMAN, eSleeveHemShape.P_TAPERED_DOLMAN, eSleeveHemShape.P_TAPERED_DOLMAN_MIDARM
                    SewSleeveHemFacing(sBodyText)

                Case eSleeveHemShape.P_TAPERED_CIRCLE_MIDARM
                    SleeveHemShapeGodet(sBodyText)
            End Select

            ' "Sew Sleeve" is a separate step with its own counter increment, divider and title,
            ' following whatever the hem-shape calls above wrote.
            giStepCounter = giStepCounter + 1
            sStepTitle = "Sew Sleeve"

            InsertImageDivider()

            InsertStepTitle(sStepTitle, sBodyText)

            Select Case udtStyle.SleeveStyle
                ' These styles get no shoulder-notch note. Every other style gets it unless
                ' gbShirtSleeve is set.
                Case eSleeveType.P_FACING, eSleeveType.P_CIRCLE, eSleeveType.P_OFFSET_CIRCLE, eSleeveType.P_OVERSIZED, eSleeveType.P_TWOPC_CAP, eSleeveType.P_HALF_CIRCLE, eSleeveType.P_OFF_SHOULDER, eSleeveType.P_DRAPED

                Case Else
                    ' The note is inserted after the title and before the numbered list opens, so
                    ' it is not one of the numbered items.
                    If Not gbShirtSleeve Then InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
            End Select

            ' One numbered list holds both the style-specific items below and the three common
            ' armhole items, and CreateNumberedList closes it after all of them.
            SetListCounter(True, sColSpan, sBodyText)

            ' Style-specific items come first. A style not named here adds none, so its list holds
            ' only the three common items. For example, P_PLEATED gives two pleat items plus three
            ' common items, five in all.
            Select Case udtStyle.SleeveStyle
                ' Center-placket sleeves get five items, ending with buttonholes or other
                ' closures, before the armhole items.
                Case eSleeveType.P_CENTERPLACKET
                    AppendListItem("Press under the seam allowance on each center seam.", sBodyText)
                    AppendListItem("Fold under each placket along the foldline and stitch.", sBodyText)
                    AppendListItem("Overlap the front sleeve over the back sleeve.", sBodyText)
                    AppendListItem("Baste the center placket at the hemline.", sBodyText)
                    AppendListItem("Stitch buttonholes and attach buttons or attach snaps or other closures as desired.", sBodyText)

                Case eSleeveType.P_DARTED_SPLIT
                    AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_FIT_FLARE
                    AppendListItem("With RIGHT sides together, stitch the lower sleeve to upper sleeve.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_GORE
                    AppendListItem("With RIGHT sides together, stitch sleeve back to the center sleeve matching circle markings.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve front to center sleeve matching rectangle markings.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_DRAPED
                    AppendListItem("With RIGHT SIDES together, stitch section 1 to section 2.", sBodyText)
                    AppendListItem("With RIGHT SIDES together, stitch section 3 to section 4.", sBodyText)
                    AppendListItem("With RIGHT SIDES together, stitch section 1/2 to section 3/4.", sBodyText)

                Case eSleeveType.P_PLEATED
                    AppendListItem("From the RIGHT side of the fabric, fold and press each outside pleat line to match the center pleat line.", sBodyText)
                    AppendListItem("Baste the pleat along the sleeve cap at shoulder and across the hemline to hold it in place.", sBodyText)

                Case eSleeveType.P_RUCHED
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles)." & "  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Pin the center section to the front and back sleeve sections matching the sleeve cap and hemline.", sBodyText)
                    AppendListItem("Pull the basting stitches on both sides to evenly gather the center panel to match the front and back sections and pin.", sBodyText)
                    AppendListItem("Stitch the center section to the front and back sections.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press the seam allowances in toward the center section.", sBodyText)

                Case eSleeveType.P_SHAPED_SLEEVE
                    AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_SHIRRED
                    AppendListItem("Stitch basting stitches on each side of the shirred section.", sBodyText)
                    AppendListItem("With RIGHT sides together, fold the sleeve in half.", sBodyText)
                    AppendListItem("Pull up threads to gather the sleeve edge to match the marking symbols.", sBodyText)
                    AppendListItem("Stitch the shirred section to the flat sleeve section.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_SLIT
                    AppendListItem("Stitch reinforcement stitches on each side of each circle marking, as shown and clip just to the stitching.", sBodyText)
                    AppendListItem("Clean finish the seam allowances between the circle markings, as desired.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front above and below the circle markings as shown.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_SPLIT
                    ' A SleeveCuff above zero stops the seam at the circle markings and
                    ' clean-finishes the part below as the cuff opening. Otherwise the whole
                    ' vertical seam is stitched in one item.
                    If udtStyle.SleeveCuff > 0 Then
                        AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam to the circle markings.", sBodyText)
                        AppendListItem("Clean finish the seam allowances below the circle markings to create the sleeve cuff opening.", sBodyText)
                    Else
                        AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                    End If

                    AppendListItem("Apply any desired seam finish and press seam.", sBodyText)

                Case eSleeveType.P_TWOPC_CURVED
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back to sleeve front matching the marking symbols.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)

                ' The three-piece sleeve is joined in two seams: back to midsleeve first, then
                ' that assembly to the front. The items follow that order.
                Case eSleeveType.P_THREEPC_CURVED
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back to midsleeve, matching marking symbols. ", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back/midsleeve assembly to sleeve front matching the marking symbols.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
            End Select

            ' These closing items apply to every non-detachable style, so the sleeve is set into
            ' the armhole only after its own pieces are assembled.
            AppendListItem("Open out the shoulder seams, and with RIGHT sides together, stitch the sleeve to the garment front and back armhole matching the marking symbols and shoulder notch.", sBodyText)
            AppendListItem("Trim and clip the seams.", sBodyText)
            AppendListItem("Apply desired seam finish and press seams toward sleeve.", sBodyText)
            CreateNumberedList(sBodyText)

            ' The pictures come after the list closes. The sStyle value read at the top of the
            ' routine names the seam image.
            ShirtSleevePics(sStyle)

            ' A side-placket garment ends here, without the combined side and underarm seam step.
            If udtStyleText.UStyle <> "Side Placket" Then SewShirtSleeveSideSeams(sBodyText)

        End If

    End Sub


    ''' <summary>
    ''' Writes the "Sew Side and Underarm Seams" step, which joins front to back in one seam from
    ''' the garment's lower edge to the sleeve hem, then places one image chosen by garment style.
    ''' For shirt sleeves, it then goes on to the placket and hem steps, so a caller gets those as
    ''' well.
    ''' </summary>
    Friend Sub SewShirtSleeveSideSeams(ByRef sBodyText As String)
        'stitch the side seams, apply the seam finish and press.

        Dim sGarmentType As String = GetGSStyleForShirtSleeve()
        ' The bodice length, side-seam garment type and waist fit are folder names used to build
        ' the image path below. sGarmentType both selects the item wording and forms part of the
        ' default image file name.
        Dim sBodiceLength As String = GetGSBodiceLength()
        Dim sSideSeamGarmentType As String = GetGSSideseamsGarmentType()
        Dim sBodyPartStyleFolder As String = ""
        Dim sLeotardType As String = ""
        Dim sWaistFit As String = GetGSWaistFit()

        giStepCounter = giStepCounter + 1
        sStepTitle = "Sew Side and Underarm Seams"

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Jumpsuits and leotards get a different start point in the stitching item, and extra
        ' items, because their seam runs from the pant hem or leg opening rather than from the
        ' bodice hem.
        Select Case sGarmentType
            Case "JumpsuitClassic", "JumpsuitOversized"
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the pant hem to the sleeve hem.", sBodyText)
                AppendListItem("Stitch the front to the back along the pant inseams.", sBodyText)

            Case "Leotard"
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the leg opening to the sleeve hem.", sBodyText)
                ' The crotch seam item appears only when the leotard has no crotch panel.
                If Not udtStyle.CrotchPanel Then AppendListItem("Stitch the crotch seam.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the bodice hem to the sleeve hem.", sBodyText)

        End Select

        ' These two items follow every garment branch, so each variant ends with seam finishing
        ' and pressing.
        AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
        AppendListItem("Press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Dress and jumpsuit images sit one folder deeper, split by bodice length. With side-seam
        ' type "Dress", the folder is GuideSheets & "SEAMS\SIDE\Dress\" & bodice length & "\" &
        ' waist fit & "\", while any other type skips the bodice-length level.
        If sSideSeamGarmentType = "Dress" OrElse sSideSeamGarmentType = "Jumpsuit" Then
            sBodyPartStyleFolder = udtImagePath.GuideSheets & "SEAMS\SIDE\" & sSideSeamGarmentType & "\" & sBodiceLength & "\" & sWaistFit & "\"
        Else
            sBodyPartStyleFolder = udtImagePath.GuideSheets & "SEAMS\SIDE\" & sSideSeamGarmentType & "\" & sWaistFit & "\"
        End If

        ' The image is chosen by the garment style text, not by sGarmentType. Only Case Else uses
        ' the folder and garment type built above, giving a name of the form folder & "NC" &
        ' sGarmentType & "SideUnderarmSeams.png".
        Select Case udtStyleText.UStyle
            Case "Leotard"
                If udtStyle.CrotchPanel Then sGarmentType = "Panel"
                ' For the little-boy leg style, "Littleboy" is added before ".png", giving
                ' ClassicSideUnderarmLittleboy.png.
                If udtStyle.LeotardLegStyle = eLeotardLeg.P_LITTLEBOY Then sLeotardType = "Littleboy"
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\ClassicSideUnderarm" & sLeotardType & ".png"
            Case "Jeans"
                sImageName = udtImagePath.GuideSheets & "JACKETS\JeansJacketSideUnderarmSeams.png"
            Case "Hoodie"
                sImageName = udtImagePath.GuideSheets & "JACKETS\HoodieSideUnderarmSeams.png"
            Case "Ribbing Inset"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\SHEATH\UNFITTED\NCRibbingInsetSideUnderarmSeams.png"
            Case "Crawler"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\NCInfantCrawlerSideUnderarmSeams.png"
            Case Else
                sImageName = sBodyPartStyleFolder & "NC" & sGarmentType & "SideUnderarmSeams.png"
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")

        ' Shirt sleeves continue with the placket step when either the cuff or the placket value
        ' is above zero. Cuffed dolman and bower hems then always get the hem-shape step, while
        ' any other hem shape gets it only when SleeveCuff is zero.
        If gbShirtSleeve Then
            If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)

            Select Case udtStyle.SleeveHemShape
                Case eSleeveHemShape.P_CUFFED_DOLMAN, eSleeveHemShape.P_BOWER
                    SewSleeveHemShape(sBodyText)
                Case Else
                    If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Writes the raglan or peasant seam step. It has optional dart and overarm items for "Raglan"
    ''' fronts, then four items joining the sleeve's front and back raglan seams to the bodice and a
    ''' press item. One image is chosen by raglan style.
    ''' </summary>
    Friend Sub SewRaglanSeams(ByRef sBodyText As String)
        'if raglan style, stitch the overarm seam
        Dim sGarmentStyle As String = GetGSFrontStyle()

        ' The "Warm Up" front style also rewrites the global udtStyleText.RaglanStyle to "No
        ' Dart". That change outlasts this call and makes the image switch below pick
        ' RaglanNoDart.png.
        Select Case sGarmentStyle
            Case "Warm Up"
                sStepTitle = "Raglan Seams"
                udtStyleText.RaglanStyle = "No Dart"
            Case "Peasant"
                sStepTitle = "Peasant Seams"
            Case Else
                sStepTitle = "Raglan Seams"

        End Select

        giStepCounter = giStepCounter + 1

        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' The whole step uses one numbered list, closed after the common seam items whether or not
        ' dart items were added.
        SetListCounter(True, sColSpan, sBodyText)

        ' Dart items are added only for the "Raglan" front style. For "Two Piece", the dart and
        ' overarm seam are sewn in one pass from hem to neck. Otherwise only the shoulder dart is
        ' sewn, then mitred at its point.
        If sGarmentStyle = "Raglan" Then

            Select Case udtStyleText.RaglanStyle
                Case "Two Piece"
                    AppendListItem("Fold raglan sleeve in half with RIGHT sides together matching the shoulder dart and overarm seam. Pin and stitch the shoulder dart and overarm seam from the sleeve hem to the neck edge.", sBodyText)
                    AppendListItem("Trim the seam allowance, apply desired seam finish and press the seam.", sBodyText)
                Case Else
                    AppendListItem("Fold raglan sleeve in half with RIGHT sides together matching the shoulder dart.  Pin and stitch the shoulder dart.", sBodyText)
                    AppendListItem("Trim the seam allowance and mitre at the dart point to remove bulk.", sBodyText)
                    AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
            End Select

        End If

        ' These front and back seam items appear for every front style, after any dart items
        ' above.
        AppendListItem("With RIGHT sides together, pin the sleeve FRONT raglan seam to raglan seam on FRONT bodice matching the marking symbols. ", sBodyText)
        AppendListItem("Stitch from underarm to neck edge along the seamline.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sleeve BACK raglan seam to raglan seam on BACK bodice matching the marking symbols. ", sBodyText)
        AppendListItem("Stitch from underarm to neck edge along the seamline.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams flat.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The image follows the raglan style. "Two Piece" gets RaglanOverarmSeam.png, "No Dart"
        ' gets RaglanNoDart.png (including a Warm Up front after the overwrite above), and
        ' everything else gets RaglanShoulderDart.png.
        Select Case udtStyleText.RaglanStyle
            Case "Two Piece"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\RaglanOverarmSeam.png"
            Case "No Dart"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\RaglanNoDart.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "SLEEVES\RaglanShoulderDart.png"
        End Select

        ' Each branch of the switch above sets sImageName, so this single placement never reuses
        ' an older path.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub


    ''' <summary>
    ''' Places the pictures for a set-in sleeve style. It first works out a seam-shape image in
    ''' sImageName2 and a gusset suffix for the cap image. Then, per sleeve style, it places one
    ''' style image, or that image beside the seam image, usually followed by a divider and a
    ''' sleeve-cap image. It writes only images and never uses sBodyText.
    ''' </summary>
    Friend Sub SetInSleevePics(ByRef sBodyText As String)
        'display sleeve differences for set-in smooth sleeve
        Dim sSleeveBody As String = ""

        'Sleeve picture
        If udtStyle.SleeveGusset Then sSleeveBody = "Gusset"
        ' With a gusset, the suffix above makes the cap file SleeveCapSetInGusset.png. The seam
        ' image comes from the sleeve seam type when one of the five listed types is set.
        ' Otherwise it falls back to the sleeve style, and for remaining styles to the cuff
        ' setting.
        Select Case udtStyle.SleeveSeam
            Case eSleeveSeam.P_CURVED
                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamCurved.png"
            Case eSleeveSeam.P_ELBOWDART_UPPERARM
                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamElbowDart.png"
            Case eSleeveSeam.P_ELBOWSEAM_HEMCURVE
                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamFlared.png"
            Case eSleeveSeam.P_WRISTDART_UPPERARM
                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamWristDart.png"
            Case eSleeveSeam.P_STRAIGHT
                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamStraight.png"
            Case Else
                Select Case udtStyle.SleeveStyle
                    Case eSleeveType.P_HOURGLASS, eSleeveType.P_LEG_OF_MUTTON, eSleeveType.P_HOURGLASS_POINTED
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamElbowDart.png"
                    Case eSleeveType.P_GORE
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamFlared.png"
                    ' For example, a style not named above with SleeveCuff 0 gets
                    ' SleeveSeamTaperedNoCuff.png, and with SleeveCuff 2 gets
                    ' SleeveSeamTapered.png.
                    Case Else
                        If udtStyle.SleeveCuff = 0 Then
                            sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamTaperedNoCuff.png"
                        Else
                            sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamTapered.png"
                        End If
                End Select
        End Select
        ' These two overrides run after the switch, so they win over it. The Angel treatment is
        ' checked last, so it sets the seam image even when the tapered circle midarm hem has just
        ' cleared it.
        If udtStyle.SleeveHemShape = eSleeveHemShape.P_TAPERED_CIRCLE_MIDARM Then sImageName2 = ""
        If udtStyleText.SleeveTreatment = "Angel" Then sImageName2 = udtImagePath.GuideSheets & "SLEEVES\AngelSeam.png"

        ' Each Case places its own images. Styles paired with the seam image pass sImageName2 as
        ' the right-hand picture, so the value worked out above decides that second picture.
        Select Case udtStyle.SleeveStyle
            Case eSleeveType.P_BELL 'Aweful lot of coding but gets the sleeve pic from external file
                sImageName = udtImagePath.GuideSheets & "SLEEVES\BellSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_BISHOP_SLEEVE
                If udtStyle.SleeveCuff = 0 Then
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\BishopSleevesNoCuff.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\BishopSleeves.png"
                End If

                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_CAP
                sImageName = udtImagePath.GuideSheets & "SLEEVES\FullCapSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_CENTERPLACKET
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CenterPlacketSleeves1.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CenterPlacketSleeves2.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_CIRCLE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CircleSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapCircle.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_COWL
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\CowlSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_CURVED
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\DartedCapSleeves.png"

                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_DARTED_SPLIT
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\DartedSplitSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_DRAPED
                sImageName = udtImagePath.GuideSheets & "SLEEVES\DrapedSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_FACING
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ArmholeFacing1.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ArmholeFacing2.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_FIT_FLARE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\FitFlareSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_FLANGE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\FlangeSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_GORE
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\FlaredGoredSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_HALF_CIRCLE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\HalfCircleSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapHalfCircle.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_HOURGLASS
                sImageName = udtImagePath.GuideSheets & "SLEEVES\JulietSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_HOURGLASS_POINTED
                sImageName = udtImagePath.GuideSheets & "SLEEVES\JulietPointedSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_LANTERN
                sImageName = udtImagePath.GuideSheets & "SLEEVES\LanternSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_LEG_OF_MUTTON
                sImageName = udtImagePath.GuideSheets & "SLEEVES\LegOMuttonSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_OFFSET_CIRCLE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\OffsetCircleSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapCircle.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_OFF_SHOULDER
                sImageName = udtImagePath.GuideSheets & "SLEEVES\OffShoulderSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_OVERARM_SEAM
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\OverarmSeamSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_PETAL
                sImageName = udtImagePath.GuideSheets & "SLEEVES\PetalSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_PLEATED
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\PleatedSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_PUFF
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\PuffSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_PUFF_CAP
                sImageName = udtImagePath.GuideSheets & "SLEEVES\PuffCapSleeves1.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\PuffCapSleeves2.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_RUCHED
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\RuchedSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_RUFFLE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\RuffleSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SET_IN_SLEEVE
                ' The plain set-in sleeve checks for an empty seam image. It places SleeveEase.png
                ' alone when sImageName2 was cleared, and as a pair otherwise.
                If sImageName2 = "" Then
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    sImageName1 = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SHAPED_SLEEVE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ShapedSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SHIRRED
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ShirredSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SHORT_CAP
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ShortCapSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SHORT_FLANGE
                sImageName = udtImagePath.GuideSheets & "SLEEVES\ShortFlangeSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SPLIT
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\SplitSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SLIT
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SlitSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_TWOPC_STRAIGHT
                sImageName = udtImagePath.GuideSheets & "SLEEVES\TwoPcSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                ' A Lining value of 2 selects the lined two-piece image, and any other value
                ' selects the unlined one.
                If udtStyle.Lining = 2 Then
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\TwoPcSleevesLined.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\TwoPcSleevesUnlined.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If

                InsertImageDivider()
                ' Two-piece straight sleeves choose their cap image here, rather than using the
                ' SleeveCapSetIn name with the gusset suffix.
                If udtStyle.SleeveGusset Then
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapTwoPcGusset.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapCircle.png"
                End If

                PlaceImageWithCaptionAbove(sImageName, "") 'Two pc Sleeves

            Case eSleeveType.P_TWOPC_CURVED
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\TwoPcCurvedSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_THREEPC_CURVED
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\ThreePcCurvedSleeves.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn" & sSleeveBody & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")

            ' These styles place no images from this routine.
            Case eSleeveType.P_TWOPC_CAP, eSleeveType.P_STRAIGHT_CROWN, eSleeveType.P_FITTED, eSleeveType.P_SMOOTH

            'leave blank

        End Select

    End Sub


    ''' <summary>
    ''' Places the picture or pictures for a shirt sleeve. sStyle, from GetGSShirtSleeveStyle, names
    ''' the seam image, and the sleeve style's text name with its spaces removed names the sleeve
    ''' image. Paired cases overwrite the shared sImageName1 and sImageName2 fields.
    ''' </summary>
    Friend Sub ShirtSleevePics(ByVal sStyle As String)
        'insert Shirt and Sleeve pics
        Dim sSleeveStyle As String = Replace(udtStyleText.SleeveStyle, " ", "")

        ' For example, a style text of "Two Pc Curved" becomes "TwoPcCurved", so a paired case
        ' places SLEEVES\TwoPcCurvedShirtSleeve.png beside the sStyle seam image.
        Select Case udtStyle.SleeveStyle
            ' Fit-and-flare uses fixed file names for both images and ignores sStyle.
            Case eSleeveType.P_FIT_FLARE
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\FitFlareShirtSleeve.png"

                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SetInShirtSleeveSeams.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            ' Center placket places its two images one above the other with a divider, rather than
            ' side by side.
            Case eSleeveType.P_CENTERPLACKET
                sImageName = udtImagePath.GuideSheets & "SLEEVES\" & sSleeveStyle & "ShirtSleeve.png"
                PlaceImageWithCaptionAbove(sImageName, "")

                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\" & sStyle & "ShirtSleeveSeams.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case eSleeveType.P_SPLIT, eSleeveType.P_DARTED_SPLIT, eSleeveType.P_PLEATED, eSleeveType.P_SHIRRED, eSleeveType.P_TWOPC_CURVED, eSleeveType.P_THREEPC_CURVED, eSleeveType.P_GORE,
                    eSleeveType.P_SLIT, eSleeveType.P_RUCHED, eSleeveType.P_DRAPED

                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\" & sSleeveStyle & "ShirtSleeve.png"

                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\" & sStyle & "ShirtSleeveSeams.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

            ' Oversized sleeves use one fixed seam image whatever sStyle holds.
            Case eSleeveType.P_OVERSIZED
                sImageName = udtImagePath.GuideSheets & "SLEEVES\OversizedShirtSleeveSeams.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            ' Every other style gets only the seam image named by sStyle.
            Case Else
                sImageName = udtImagePath.GuideSheets & "SLEEVES\" & sStyle & "ShirtSleeveSeams.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

End Module
