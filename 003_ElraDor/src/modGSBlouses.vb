''' <summary>
''' Builds the sewing instructions for a set of top, vest and bodice garments, with one Friend Sub
''' per garment piece. Each Sub increments the shared giStepCounter once, places a divider and a
''' title, and fills sBodyText with one or more numbered lists. Each Sub then ends by placing
''' guide-sheet images. Every list is opened with SetListCounter, filled with AppendListItem and
''' closed with CreateNumberedList, and every Sub keeps that order. Branches read global udtStyle
''' fields to choose between alternative wording and images. The module-level fields carry the
''' current title and image path into the helper calls.
''' </summary>
Module modGSBlouses
    ''' <summary>
    ''' Holds the image path most recently built. Every PlaceImageWithCaptionAbove call in this
    ''' module is preceded, in the same Sub, by an assignment here, so a value left over from an
    ''' earlier Sub is not what gets placed.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Set once near the top of each Sub and read only by that Sub's InsertStepTitle call, so its
    ''' earlier value does not matter.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Passed unchanged to every SetListCounter call in this module, so all lists here share this
    ''' one value; changing it changes every list in every step at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Writes a banded-tank step with five fixed list items and one image. There are no branches,
    ''' so the output varies only with udtStyleText.UStyle and the image root path.
    ''' </summary>
    Friend Sub SewBandedTank(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1
        ' The heading is built from the current style text, so the same Sub produces a different
        ' title for each style that calls it.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' Items are appended in the order they should be numbered, so reordering these calls
        ' reorders the steps the reader follows.
        AppendListItem("With RIGHT sides together, stitch the front bands to the front.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back bands to the back.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams up.", sBodyText)
        AppendListItem("Stitch the sideseams and shoulder seams.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\BandedTank.png"
        ' GuideSheets is joined to the subfolder by plain string concatenation, so it must already
        ' end in a path separator. The subfolder literal supplies its own trailing backslash
        ' before the file name.
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Emits a fixed four-item placket list under the literal title "Sew Button Placket", followed
    ''' by one image. Unlike the style-titled Subs, its heading does not depend on udtStyleText, and
    ''' it reads no udtStyle field.
    ''' </summary>
    Friend Sub SewButtonPlacketWithCollar(ByRef sBodyText As String)

        'Sew Button Placket
        sStepTitle = "Sew Button Placket"

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        ' This list is opened and closed without the usual comments. As elsewhere, each
        ' SetListCounter is matched by a CreateNumberedList before the image is placed.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the garment front on the WRONG side of the fabric, as shown.", sBodyText)
        AppendListItem("Fold along the front seam line pressing the seam allowance in toward the interfacing.", sBodyText)
        AppendListItem("Press the placket to the inside of the garment over the interfacing along the foldline.", sBodyText)
        AppendListItem("Topstitch close to the folded edge to secure the placket.", sBodyText)
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\DressShirtPlacket.png"
        ' Reuses the dress-shirt placket picture from the SHIRTS folder; there is only one image
        ' and no divider after it.
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Writes the infinity-top step. Three shared items come first, then a branch on
    ''' udtStyle.ULength chooses midriff or waistline attachment, and one shared closing item
    ''' follows. Three images from the SHEATHS folder come last, separated by dividers.
    ''' </summary>
    Friend Sub SewInfinity(ByRef sBodyText As String)

        'Put a title on the step.
        sStepTitle = "Sew Infinity"

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the three outside edges of the infinity top as desired.", sBodyText)
        AppendListItem("With WRONG sides together, fold the front edge of the infinity along the marked facing line and press.", sBodyText)
        AppendListItem("Lap the right infinity top over the left infinity top matching center front markings and waistline seams and baste to secure.", sBodyText)

        ' ULength 2 adds six midriff items, giving 3 + 6 + 1 = 10 entries. Any other value takes
        ' Case Else and adds four waistline items, giving 3 + 4 + 1 = 8 entries.
        Select Case udtStyle.ULength
            Case 2
                AppendListItem("With RIGHT sides togetther, stitch the midriff sections together at the sideseams.", sBodyText)
                AppendListItem("Finish the seams as desired and press.", sBodyText)
                AppendListItem("Finish the top seamline of the front and back midriff sections, as desired.", sBodyText)
                ' This explanatory sentence is appended as its own list item, so it receives a
                ' number of its own rather than joining the previous step.
                AppendListItem("The seamline can be clean finished or finished with decorative stitching, bias binding or an elastic casing.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the infinity top to the front and back midriff.  The infinity top will wrap around to the back slightly. ", sBodyText)
                AppendListItem("Stitch along the seamline below whatever stitching was used to finish the midriff seam.", sBodyText)
            Case Else
                AppendListItem("Finish the front and back skirt or pant waistline, as desired.", sBodyText)
                AppendListItem("The waistline can be clean finished or finished with decorative stitching, bias binding or an elastic casing.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the infinity top to the front and back waistline.  The infinity top will wrap around to the back slightly. ", sBodyText)
                AppendListItem("Stitch along the waistline seam below whatever stitching was used to finish the waistline.", sBodyText)
        End Select
        ' Placed after End Select so it is the final numbered item on both the midriff and the
        ' waistline path.
        AppendListItem("Finish the seam as desired and press down toward the skirt or pant.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHEATHS\" & "Infinity1.png"
        ' The first image follows the closed list directly, and each later image is preceded by
        ' its own InsertImageDivider call. The file name is built from two concatenated literals
        ' rather than one.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHEATHS\" & "Infinity2.png"
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHEATHS\" & "Infinity3.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Follows the same pattern as SewBandedTank, but inserts a note between the title and the
    ''' list, so the note text comes before the numbered steps.
    ''' </summary>
    Friend Sub SewBoleroVest(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        'Build the step title.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Insert the note
        InsertNote("The bolero can be lined (not shown), if desired.", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the shoulder seams.", sBodyText)
        AppendListItem("Stitch the front to the back at the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances, apply desired seam finish and press the seams.", sBodyText)
        AppendListItem("Finish remaining raw edges, as desired.", sBodyText)
        ' This line describes finishing options rather than a sewing action. Because it goes
        ' through AppendListItem, it is still numbered as a separate step.
        AppendListItem("Raw edges can be clean finished or finished with decorative braid or serging.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "BoleroVest.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Writes the lined classic-vest step. The zipper-or-button item and the first image both
    ''' follow udtStyle.UClosure. Small-pattern mode adds extra notes ahead of the list, and three
    ''' images end the step.
    ''' </summary>
    Friend Sub SewClassicVest(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        'Build the title.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'If small patterns, place the notes
        If gbSmallPatterns Then
            ' The extra notes are written only when gbSmallPatterns is set. They go before
            ' SetListCounter, so they sit outside the numbered list.
            DollsConstructionNotes("Lined Vest", sBodyText)
        End If

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' This darts item is the first entry on every path, ahead of the closure branch.
        AppendListItem("Stitch the front and back waistline darts and press toward the centers.", sBodyText)

        'Is there a zipper closure.
        Select Case udtStyle.UClosure
            ' UClosure 2 selects the zipper sentence, and every other value gets the interfacing
            ' sentence. Exactly one of the two is appended, so the list has 1 + 1 + 13 = 15 items
            ' either way.
            Case 2
                AppendListItem("Stitch the separating zipper to the RIGHT side center front with the zipper teeth facing the sideseam.", sBodyText)
            Case Else
                AppendListItem("Apply interfacing to the button plackets at the vest center front.", sBodyText)
        End Select

        AppendListItem("With RIGHT sides together, stitch facing front to lining front and facing back to lining back.", sBodyText)
        AppendListItem("Trim the seams and clip the curves and press.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the vest front and back together at the shoulder seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining front and back together at the shoulder seams.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the vest matching the raw edges.", sBodyText)
        AppendListItem("Stitch the lining to the vest leaving the sideseams open, as shown.", sBodyText)
        AppendListItem("Trim the seam allowances, clip corners diagonally, and apply any desired seam finishes.", sBodyText)
        AppendListItem("Turn the vest RIGHT side out.", sBodyText)
        AppendListItem("Understitch the lining as much as possible and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the vest sideseams making certain not to catch the lining", sBodyText)
        ' The distance phrase comes from SetUnitTextPositions, called with two literal strings,
        ' and is spliced between "Starting " and " above". The spaces live in the literals, so the
        ' returned text is inserted with no added padding.
        AppendListItem("Starting " & SetUnitTextPositions("2", "5") & " above the armhole seam and ending 2 inches below the seam at the lower edge, stitch the vest back to the vest front and the lining back to the lining front at the sideseams in one continuous seam, as shown.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn in the remaining seam allowances on the lining and slip stitch together over the seam.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        Select Case udtStyle.UClosure
            ' This tests the same UClosure field as the list above, so the first picture matches
            ' the closure wording: 2 gives the ZIP image, and anything else gives the SNG image.
            Case 2
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "ClassicVestZIP.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "ClassicVestSNG.png"
        End Select

        'Place the image with caption.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "ClassicVest1.png"
        ' The two further images are identical for both closures, and each is preceded by a
        ' divider.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "ClassicVest2.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Mirrors SewClassicVest without the back darts, the facing steps or the small-pattern notes,
    ''' and adds a step that laps the backs before the sideseams. It branches on UClosure the same
    ''' way for both the zipper item and the first image.
    ''' </summary>
    Friend Sub SewPinaforeVest(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        'Build the title.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' Only front darts are listed here, so this list is shorter at the top than the classic
        ' vest's.
        AppendListItem("Stitch the front waistline darts and press toward the center front.", sBodyText)

        'Is there a zipper closure.
        Select Case udtStyle.UClosure
            Case 2
                AppendListItem("Stitch the separating zipper to the RIGHT side center front with the zipper teeth facing the sideseam.", sBodyText)
            Case Else
                AppendListItem("Apply interfacing to the button plackets at the vest center front.", sBodyText)
        End Select

        AppendListItem("With RIGHT sides together, stitch the vest front and back together at the shoulder seams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining front and back together at the shoulder seams.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lining to the vest.", sBodyText)
        AppendListItem("Stitch the lining to the vest leaving the sideseams open, as shown.", sBodyText)
        AppendListItem("Trim the seam allowances, clip corners diagonally, and apply any desired seam finishes.", sBodyText)
        AppendListItem("Turn the vest RIGHT side out.", sBodyText)
        AppendListItem("Understitch the lining as much as possible and press.", sBodyText)
        AppendListItem("Lap the right back over the left back matching the sideseams and pin.", sBodyText)
        ' Uses the same SetUnitTextPositions phrase and surrounding wording as the classic vest's
        ' sideseam item, so a change to one sentence may also be wanted in the other.
        AppendListItem("Starting " & SetUnitTextPositions("2", "5") & " above the armhole seam and ending 2 inches below the seam at the lower edge, stitch the vest back to the vest front and the lining back to the lining front at the sideseams in one continuous seam, as shown.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn in the remaining seam allowances on the lining and slip stitch together over the seam.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        Select Case udtStyle.UClosure
            ' Here each branch places its own image. This gives the same result as assigning the
            ' path in the branch and placing it once after End Select, as SewClassicVest does.
            Case 2
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "PinaforeVestZIP.png"
                PlaceImageWithCaptionAbove(sImageName)
            Case Else
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "PinaforeVestSNG.png"
                PlaceImageWithCaptionAbove(sImageName)
        End Select

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "PinaforeVest1.png"
        ' The two follow-on images are shared by both closures, and each is preceded by a divider.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "PinaforeVest2.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' The shortest style-titled step: three fixed items and one image, with no branches and no
    ''' notes.
    ''' </summary>
    Friend Sub SewPinafore(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        'Build the title.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the shoulder seams and sideseams.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        AppendListItem("Clean finish neckline, armholes, and hemline.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "Pinafore.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Fixed title, a two-item list and one image. Unlike most Subs here, it also calls
    ''' InsertStepLabel between the title and the list.
    ''' </summary>
    Friend Sub SewMockWrap(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        sStepTitle = "Sew Mock Wrap"

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the left front to the right front matching seam lines and marking symbols as shown and stitch along the seam line.", sBodyText)
        AppendListItem("Trim the seams, clip at the neckline and press up.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "MockWrap.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' The interfacing and placket items are fixed, and the closure items depend on
    ''' udtStyle.SleeveStyle. Two images from the SHIRTS folder follow the list.
    ''' </summary>
    Friend Sub SewSidePlacketTop(ByRef sBodyText As String)

        'Step 1.
        giStepCounter += 1

        sStepTitle = "Sew Side Placket"

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Begin the numbered list.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Interface the front, back, and sleeves in the areas shown below.", sBodyText)
        AppendListItem("Turn in the seam allowance and along the foldline and press.", sBodyText)
        AppendListItem("Top stitch the plackets in place.", sBodyText)

        ' SleeveStyle 2 adds sleeve-underarm wording to both closure items, while every other
        ' value mentions the bodice only. Either branch appends two items, so the list always
        ' holds five.
        Select Case udtStyle.SleeveStyle
            Case 2
                AppendListItem("Stitch Velcro, buttonholes, or attach snaps to the bodice front and sleeve front underarm seam (right side of sleeve).", sBodyText)
                AppendListItem("Attach Velcro, buttons, or snaps to the bodice back and sleeve back underarm seam (left side of sleeve).", sBodyText)
            Case Else
                AppendListItem("Stitch Velcro, buttonholes, or attach snaps to the bodice front.", sBodyText)
                AppendListItem("Attach Velcro, buttons, or snaps to the bodice back.", sBodyText)
        End Select

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "SidePlacketTop1.png"
        ' The second image is unconditional as well, so the pictures do not change with
        ' SleeveStyle even though the text does.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "SidePlacketTop2.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Fixed title, a fabric note, eight fixed items and two images from the SHEATHS folder.
    ''' Nothing here reads udtStyle.
    ''' </summary>
    Friend Sub SewTwistTop(ByRef sBodyText As String)

        'title.
        sStepTitle = "Sew Twist Top"

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Insert the note
        InsertNote("The twist top should be cut from fabric that is the same on both sides as the reverse side of the fabric will be visible at the twist.  The twist top can be cut from stable knit fabrics or cut from woven fabric on the bias as indicated by the grainline.  A back closure is required for woven fabrics.", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' The twist and lower-seam items below refer back to the circle markings named here, so
        ' these items should keep their relative order.
        AppendListItem("With RIGHT sides together, stitch the two front pieces together along the center front seam between the circle markings.  Backstitch at each circle marking.", sBodyText)
        AppendListItem("Clean finish, serge or apply bias binding to the front neck edge.", sBodyText)
        AppendListItem("Twist the left side of the front completely around.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the two fronts together along the lower center front seam matching the curves and circle markings and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam flat.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the shoulder seams.", sBodyText)
        AppendListItem("Finish the shoulder seams as desired and press flat.", sBodyText)
        AppendListItem("Finish the back neckline seam same as the front neckline.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHEATHS\" & "TwistTop1.png"
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHEATHS\" & "TwistTop2.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
    ''' <summary>
    ''' Writes the whole Victorian bodice as a single step in three labeled sections: seams,
    ''' optional boning, and finishing. Each section is a separate list. udtStyle.BClosure 1 selects
    ''' the zipper wording and the ZIP image set; any other value gets interfacing wording and the
    ''' SNG set. The boning note and the boning section are written on both paths.
    ''' </summary>
    Friend Sub SewVictorian(ByRef sBodyText As String)

        'title.
        sStepTitle = "Sew " & udtStyleText.UStyle

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Insert the note
        If udtStyle.BClosure = 1 Then
            ' This note appears only for BClosure 1. The boning note after it is unconditional, so
            ' closure 1 shows both notes and every other value shows only the boning note.
            InsertNote("A separating zipper, hook and eye tape, or grommets for lacing can be used to close this garment (not shown).  The Victorian bodice can be boned (not shown), if desired.", sBodyText)
        End If

        'Insert the note
        InsertNote("If applying boning, use a seam finish that allows the seams to be pressed open and do not trim seams.", sBodyText)

        'Step label.
        InsertStepLabel("Stitch the Bodice and Lining Seams", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)

        'YES zipper?
        Select Case udtStyle.BClosure
            ' For BClosure 1, the zipper item is added only when giGarmentType equals gtTop; any
            ' other garment type adds nothing here. On that path the list is one item shorter than
            ' on the Case Else path, which always adds interfacing.
            Case 1  'yes
                If giGarmentType = gtTop Then  'insert the zipper in the bodice
                    AppendListItem("Insert zipper in the center back seam.", sBodyText)
                End If
            Case Else  'no
                AppendListItem("Apply interfacing to center back sections.", sBodyText)
        End Select

        ' These ten items are shared by both closures, so the seam list holds 10 or 11 entries
        ' depending on the branch above.
        AppendListItem("With RIGHT sides together, stitch the center front to the front matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the mid side front matching the notches.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the mid side front to the side front matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back to the back matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back to the mid side back matching the markings.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the mide side back to the side back matching the marking symbols.", sBodyText)
        AppendListItem("Staystitch the front and back neckline.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams matching the markings.", sBodyText)
        AppendListItem("Repeat for the lining patterns.", sBodyText)
        AppendListItem("Apply any desired seam finishes.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Step label.
        InsertStepLabel("Apply Boning - Optional", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' Each section opens its own list with the same SetListCounter arguments and closes it
        ' with CreateNumberedList before the next label. This keeps the three lists separate under
        ' their labels.
        AppendListItem("Press all lining seam allowances open.", sBodyText)
        AppendListItem("For each bodice lining seam, cut boning the length of the seams between upper and lower seamlines.", sBodyText)
        AppendListItem("Cut boning for center front or center back when there is no seam and no closure.", sBodyText)
        ' The trim amount is produced by SetUnitTextPositions from two literal strings and
        ' concatenated into the sentence without extra spaces.
        AppendListItem("Slip the casing back and trim " & SetUnitTextPositions("1/4", "0.6") & " from each end of the boning.", sBodyText)
        AppendListItem("Position each boning over the center of the seam and stitch close to both edges of the boning using a zipper foot.", sBodyText)
        AppendListItem("Also position and stitch boning over the center front or center back when there is no seam and no closure.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Step label.
        InsertStepLabel("Finish Bodice", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' The finishing list starts with the same pinning item on both paths, and only the
        ' stitching item after it depends on the closure.
        AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges on all sides.", sBodyText)

        'YES zipper?
        Select Case udtStyle.BClosure
            ' Closure 1 leaves one center back seam open, and any other value leaves both open.
            ' Only this item differs in the finishing list, so it has five entries on either path.
            Case 1  'yes
                AppendListItem("Stitch the lining to the garment leaving the shoulder seams and one center back seam open.", sBodyText)
            Case Else  'no
                AppendListItem("Stitch the lining to the garment leaving the shoulder seams and center back seams open.", sBodyText)
        End Select
        AppendListItem("Trim the seam allowances and apply any desired seam finishes.", sBodyText)
        AppendListItem("Turn the garment right side out and press all of the seams.", sBodyText)
        AppendListItem("Turn the lining center back seam to the inside and slip stitch.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'YES zipper?
        Select Case udtStyle.BClosure
            ' Images follow the same BClosure split: 1 gives VictorianZIP1 to 3, and any other
            ' value gives VictorianSNG1 to 3. The shared boning picture from the CORSETS folder is
            ' placed after the first image on both paths.
            Case 1  'yes
                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianZIP1.png"
                PlaceImageWithCaptionAbove(sImageName)

                'Place the image divider
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "CORSETS\" & "CorsetBoning.png"
                ' The boning picture is the only image in this file placed with a second argument,
                ' the string "Boning - Optional", which matches the label of the optional section.
                PlaceImageWithCaptionAbove(sImageName, "Boning - Optional")
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianZIP2.png"
                PlaceImageWithCaptionAbove(sImageName)

                'Place the image divider
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianZIP3.png"
                PlaceImageWithCaptionAbove(sImageName)

            ' This branch mirrors the zipper branch image for image, differing only in the SNG
            ' file names, so the two stay parallel when edited.
            Case Else  'no
                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianSNG1.png"
                PlaceImageWithCaptionAbove(sImageName)

                'Place the image divider
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "CORSETS\" & "CorsetBoning.png"
                PlaceImageWithCaptionAbove(sImageName, "Boning - Optional")
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianSNG2.png"
                PlaceImageWithCaptionAbove(sImageName)

                'Place the image divider
                InsertImageDivider()

                'Place the step image.
                sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianSNG3.png"
                PlaceImageWithCaptionAbove(sImageName)

        End Select

    End Sub
    ''' <summary>
    ''' Splits the Victorian bodice across calls selected by bLining. False writes the notes, the
    ''' seam and boning lists, and the first two images. True writes only the finishing list and the
    ''' last two images. Both settings increment giStepCounter and write the same title, so a caller
    ''' using both gets two titled steps with one heading.
    ''' </summary>
    Friend Sub SewVictorianDress(ByVal bLining As Boolean, ByRef sBodyText As String)

        'title.
        sStepTitle = "Sew " & udtStyleText.UStyle & " Dress"

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        ' The False branch repeats SewVictorian's first two sections word for word, including the
        ' gtTop test for the zipper item. Edits to one copy are not picked up by the other.
        If Not bLining Then
            'Insert the note
            If udtStyle.BClosure = 1 Then
                InsertNote("A separating zipper, hook and eye tape, or grommets for lacing can be used to close this garment (not shown).  The Victorian bodice can be boned (not shown), if desired.", sBodyText)
            End If

            'Insert the note
            InsertNote("If applying boning, use a seam finish that allows the seams to be pressed open and do not trim seams.", sBodyText)

            'Step label.
            InsertStepLabel("Stitch the Bodice and Lining Seams", sBodyText)

            'Begin the numbered list
            SetListCounter(True, sColSpan, sBodyText)

            'YES zipper?
            Select Case udtStyle.BClosure
                Case 1  'yes
                    ' As in SewVictorian, closure 1 on a non-top garment adds no item here, so the
                    ' seam list has 10 entries on that path and 11 otherwise.
                    If giGarmentType = gtTop Then  'insert the zipper in the bodice
                        AppendListItem("Insert zipper in the center back seam.", sBodyText)
                    End If
                Case Else  'no
                    AppendListItem("Apply interfacing to center back sections.", sBodyText)
            End Select

            AppendListItem("With RIGHT sides together, stitch the center front to the front matching the marking symbols.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the front to the mid side front matching the notches.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the mid side front to the side front matching the marking symbols.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back to the back matching the marking symbols.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the back to the mid side back matching the markings.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the mide side back to the side back matching the marking symbols.", sBodyText)
            AppendListItem("Staystitch the front and back neckline.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the front to the back at the sideaseams matching the markings.", sBodyText)
            AppendListItem("Repeat for the lining patterns.", sBodyText)
            AppendListItem("Apply any desired seam finishes.", sBodyText)

            'Close the numbered List
            CreateNumberedList(sBodyText)

            'Step label.
            InsertStepLabel("Apply Boning - Optional", sBodyText)

            'Begin the numbered list
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Press all lining seam allowances open.", sBodyText)
            AppendListItem("For each bodice lining seam, cut boning the length of the seams between upper and lower seamlines.", sBodyText)
            AppendListItem("Cut boning for center front or center back when there is no seam and no closure.", sBodyText)
            AppendListItem("Slip the casing back and trim " & SetUnitTextPositions("1/4", "0.6") & " from each end of the boning.", sBodyText)
            AppendListItem("Position each boning over the center of the seam and stitch close to both edges of the boning using a zipper foot.", sBodyText)
            AppendListItem("Also position and stitch boning over the center front or center back when there is no seam and no closure.", sBodyText)

            'Close the numbered List
            CreateNumberedList(sBodyText)
        End If

        ' Unlike SewVictorian's finishing list, this one does not branch on BClosure. The lining
        ' is joined at the neckline with the shoulder seams and armholes left open for every
        ' closure value.
        If bLining Then

            'Step label.
            InsertStepLabel("Finish Bodice", sBodyText)

            'Begin the numbered list
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the lining to the garment matching the raw edges on all sides.", sBodyText)
            AppendListItem("Stitch the lining to the garment along the neckline leaving the shoulder seams and armholes open.", sBodyText)
            AppendListItem("Trim the seam allowances, clip the curves, and apply any desired seam finishes.", sBodyText)
            AppendListItem("Turn the garment right side out and press all of the seams.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the bodice front to the bodice back along the shoulder seams being careful not to catch the lining..", sBodyText)
            AppendListItem("Turn the llning shoulder seam allowances to the inside and stlip stitch to close.", sBodyText)

            'Close the numbered List
            CreateNumberedList(sBodyText)
        End If

        ' The image blocks use the same flag tests as the text blocks, so each call's pictures
        ' come after its own lists. The False call ends with the boning picture and no trailing
        ' divider.
        If Not bLining Then
            'Place the step image.
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianDress1.png"
            PlaceImageWithCaptionAbove(sImageName)

            'Place the image divider
            InsertImageDivider()

            'Place the step image.
            sImageName = udtImagePath.GuideSheets & "CORSETS\" & "CorsetBoning.png"
            PlaceImageWithCaptionAbove(sImageName, "Boning - Optional")
        End If

        ' The True call starts its images straight after its finishing list, with a divider only
        ' between VictorianDress2 and VictorianDress3.
        If bLining Then
            'Place the step image.
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianDress2.png"
            PlaceImageWithCaptionAbove(sImageName)

            'Place the image divider
            InsertImageDivider()

            'Place the step image.
            sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "VictorianDress3.png"
            PlaceImageWithCaptionAbove(sImageName)
        End If

    End Sub
    ''' <summary>
    ''' Fixed title, three labeled sections each written as an independent list, and three images
    ''' from the SHIRTS folder. Nothing in this Sub reads udtStyle or any flag, so its output is the
    ''' same on every call.
    ''' </summary>
    Friend Sub SewWaistbandTop(ByRef sBodyText As String)

        'title.
        sStepTitle = "Sew Waistband Top"

        'Step 1.
        giStepCounter += 1

        'Place the image divider
        InsertImageDivider()

        'Place the step title
        InsertStepTitle(sStepTitle, sBodyText)

        'Step label.
        InsertStepLabel("Prepare the Waistband", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' The reinforcement length comes from SetUnitTextPositions with two literal strings and is
        ' spliced into the sentence between literals that carry their own spaces.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " along the seam line on each side of the four waistband circle markings.", sBodyText)
        AppendListItem("Clip to the reinforcement stitches at the circle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise and pin.", sBodyText)
        AppendListItem("Stitch from each short end around to the circle marking backstitching at the circle marking.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
        AppendListItem("Turn the waistband right side out.", sBodyText)
        AppendListItem("Press one long raw edge to the inside of the waistband leaving one long raw edge out.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Step label.
        InsertStepLabel("Stitch Shoulder Seams and Sideseams", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply any desired seam finishes to the front and back sideseams prior to assembling the garment.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the shoulder and sideseams.", sBodyText)
        AppendListItem("Stitch the shoulder seams.", sBodyText)
        AppendListItem("Apply any desired seam finish and press the shoulder seams.", sBodyText)
        ' The LEFT sideseam stops at the circle marking while the RIGHT runs to the hem. The
        ' waistband items below match the circle markings to this left sideseam, so these items
        ' must stay consistent with each other.
        AppendListItem("Stitch the LEFT sideseam from the armhole down to the circle marking backstitching at the circle marking.", sBodyText)
        AppendListItem("Clip the LEFT sideseam at the circle marking.", sBodyText)
        AppendListItem("Stitch the RIGHT sideseam from the armhole down to the hemline.", sBodyText)
        AppendListItem("Press the sideseams open.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Step label.
        InsertStepLabel("Apply the Waistband", sBodyText)

        'Begin the numbered list
        SetListCounter(True, sColSpan, sBodyText)
        ' The third list is opened fresh under its own label, like the two before it, and it is
        ' closed before any image is placed.
        AppendListItem("With RIGHT sides together, pin the remaining raw edge of the waistband to the lower edge of the garment.  The circle markings will match the front and back LEFT sideseam.", sBodyText)
        AppendListItem("Stitch the waistband to the garment.", sBodyText)
        AppendListItem("Trim the seam allowances and press both seam allowances to the inside of the waistband.", sBodyText)
        AppendListItem("Pin the folded edge of the waistband over the stitching line and slip stitch to close.", sBodyText)

        'Close the numbered List
        CreateNumberedList(sBodyText)

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "WaistbandTop1.png"
        ' All three images are placed after the last list rather than after each section, and each
        ' image after the first is preceded by a divider.
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "WaistbandTop2.png"
        PlaceImageWithCaptionAbove(sImageName)

        'Place the image divider
        InsertImageDivider()

        'Place the step image.
        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & "WaistbandTop3.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub
End Module
