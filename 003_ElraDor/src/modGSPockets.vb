''' <summary>
''' Generates the pocket and pocket-flap sections of a sewing guide sheet, with one Friend Sub for
''' each pocket style. Every Sub follows the same sequence. It raises the shared giStepCounter,
''' emits a divider, a step title and usually a label and notes into the caller's sBodyText, and
''' opens a list with SetListCounter. It then appends the numbered instructions, closes them with
''' CreateNumberedList, and places one or two illustrations from the POCKETS folder under
''' udtImagePath.GuideSheets. The module-level fields are scratch values that each call rewrites
''' before reading. Each Sub catches its own errors and passes them to GeneralError, so they do not
''' propagate to the caller.
''' </summary>
Module modGSPockets
    ''' <summary>
    ''' Title handed to InsertStepTitle. It has no initializer, so it is Nothing until the first Sub
    ''' runs. Every Sub assigns it ("Pockets" or "Pocket Flaps") before InsertStepTitle reads it, so
    ''' no value carries over from one section to the next.
    ''' </summary>
    Private sStepTitle As String
    ''' <summary>
    ''' Full path of the illustration about to be placed. Subs with two figures reuse it,
    ''' overwriting the first path before the second PlaceImageWithCaptionAbove call, so each
    ''' assignment must sit directly before the call that uses it.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span passed as the text "3", not as a number, to every SetListCounter call in the
    ''' module. Because it is ReadOnly and shared, changing it here changes the layout of every
    ''' pocket and flap list together.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Style word used to build the "&lt;style&gt; Pocket" label. Each style Sub sets it
    ''' immediately before InsertStepLabel. SewLinedPocket and both SewPocketFlap overloads never
    ''' touch it. SewPatchPocket declares a parameter with the same name, which hides this field, so
    ''' the field keeps whatever the previous Sub left in it.
    ''' </summary>
    Private sPocket As String = ""

    ''' <summary>
    ''' Appends the accordion pocket instructions as thirteen numbered items and places a single
    ''' illustration. sBodyText is ByRef, so a reassignment made here, or by a helper that also
    ''' takes it ByRef, reaches the caller's own variable. If an exception is raised part way
    ''' through, the text keeps whatever was added before the failure.
    ''' </summary>
    Friend Sub SewAccordionPocket(ByRef sBodyText As String)
        Try
            sPocket = "Accordion"
            ' The counter is raised first and inside the Try, so it is already advanced if a later
            ' step throws. Every Sub adds exactly one per call, whatever the style, so calling a
            ' Sub twice counts two steps.
            giStepCounter += 1
            sStepTitle = "Pockets"
            ' InsertImageDivider and PlaceImageWithCaptionAbove are the only helpers here that are
            ' not handed sBodyText. The divider is called before the title so that it precedes the
            ' whole section.
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            ' Built from the field set just above, so the label reads "Accordion Pocket".
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            ' The list is opened before any item is appended. Every Sub in this module keeps the
            ' same order: SetListCounter, then the AppendListItem calls, then CreateNumberedList.
            ' New instruction steps belong between the first and last of these calls.
            Call SetListCounter(True, sColSpan, sBodyText)
            ' Each AppendListItem call adds one step. The steps are written in the order the sewer
            ' performs them, so their order in the code is their printed order.
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline.", sBodyText)
            AppendListItem("Stitch the top hem on both sides of the pocket.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            ' SetUnitTextPositions receives a fraction-style string and a decimal-style string,
            ' and its return value is interpolated into the sentence. Across this module the
            ' second value is about 2.5 times the first (1/2 with 1.25, 1 with 2.5, 1/4 with 0.6).
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside and press pulling the corners out.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            ' The left and right zigzag folds are separate steps because they match different
            ' markings (triangles here, rectangles in the next pair of steps), each followed by
            ' its own stitching step.
            AppendListItem("With RIGHT sides together, fold left zigzag section at the circle marking matching the triangle markings.", sBodyText)
            AppendListItem("Stitch along the zigzag seam.", sBodyText)
            AppendListItem("With RIGHT sides together, fold the right zigzag section at the circle marking matching the rectangle markings.", sBodyText)
            AppendListItem("Stitch along the zigzag seam.", sBodyText)
            AppendListItem("To hold their shape, edgestitch the fold of each pleat.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            ' Called once, after the thirteenth item and before the illustration, matching the
            ' close-then-illustrate order used throughout the module.
            CreateNumberedList(sBodyText)
            ' GuideSheets is concatenated directly with "POCKETS\...", with no separator added, so
            ' it must already end with a backslash for the path to resolve.
            sImageName = udtImagePath.GuideSheets & "POCKETS\AccordionPocket.png"
            ' An empty second argument is passed, so this figure gets no caption text.
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            ' The failing Sub's name is read by reflection rather than typed as a literal, so the
            ' reported name stays correct when this block is copied into another Sub.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' Nothing here rethrows. The caller carries on with its next section, and sBodyText
            ' keeps the partial output produced before the failure.
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Banded pocket: ten numbered items followed by two illustrations separated by a divider. The
    ''' band is folded and pressed before it is pinned and stitched to the pocket top, because the
    ''' pressed fold is the line the later doubled-band step folds down along.
    ''' </summary>
    Friend Sub SewBandedPocket(ByRef sBodyText As String)
        Try
            sPocket = "Banded"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing to the band, if desired.", sBodyText)
            AppendListItem("With WRONG sides together, fold one long edge of pocket band along the seam line and press.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the raw edge of the pocket band to the top of the pocket and stitch.", sBodyText)
            AppendListItem("Trim the seam allowances and press them toward the pocket band.", sBodyText)
            ' A single list item can hold several sentences. This one covers folding, stitching
            ' and corner cutting, and it still counts as one numbered step.
            AppendListItem("With RIGHT sides together fold the pocket band in half down over the seam allowances. Stitch the two short sides of the pocket band and around the pocket, as shown. Cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the pocket band to the outside pulling the corners out and press.  Slip stitch or top stitch in place.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            ' The first figure is placed straight after the list is closed. The divider below
            ' separates it from the second figure.
            sImageName = udtImagePath.GuideSheets & "POCKETS\BandedPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            ' This divider sits between the two figures, unlike the one at the top of the Sub,
            ' which separates the whole section from the preceding content.
            Call InsertImageDivider()

            ' The same variable is reassigned for the second figure, so the first path is gone by
            ' the time this one is placed.
            sImageName = udtImagePath.GuideSheets & "POCKETS\BandedPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Baseball pocket: fourteen items and two figures. Its opening steps match SewGatheredPocket,
    ''' while its closing steps add corner pleats in place of mitered seam allowances.
    ''' </summary>
    Friend Sub SewBaseballPocket(ByRef sBodyText As String)
        Try
            sPocket = "Baseball"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing to pocket band, if desired.", sBodyText)
            ' Basting is listed before the band steps because the gathering step later pulls these
            ' stitches up to fit the pocket to the band.
            AppendListItem("Stitch two rows of basting stitches along the top seam line of the pocket.", sBodyText)
            AppendListItem("With WRONG sides together, fold one long edge of pocket band along the seam line and press.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the raw edge of the pocket band to the top of the pocket.", sBodyText)
            AppendListItem("Pull up the basting stitches gathering the pocket to fit the pocket band and stitch in place.", sBodyText)
            AppendListItem("Trim the seam allowances and press them toward the pocket band.", sBodyText)
            AppendListItem("With RIGHT sides together fold the pocket band in half down over the seam allowances. Stitch the two short sides of the pocket band as shown. Cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            ' The corner pleat steps come after trimming but before the seam allowances are
            ' pressed, so the basted pleats are in place when the edges are turned.
            AppendListItem("With RIGHT sides together, fold lower the left corner of the pocket to match the marking circles and press along the fold to create a pleat.", sBodyText)
            AppendListItem("Fold the resulting pleat to one side or press to create an inverted pleat and baste the pleat in place.", sBodyText)
            AppendListItem("Repeat for the right corner of the pocket.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            ' Same two-figure layout as the banded pocket, with its own pair of file names.
            sImageName = udtImagePath.GuideSheets & "POCKETS\BaseballPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\BaseballPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bellows pocket: ten items and two figures. The pleat is formed and basted at top and bottom
    ''' before the top edge is finished, so the later hem and seam steps sew through a pleat that is
    ''' already fixed.
    ''' </summary>
    Friend Sub SewBellowsPocket(ByRef sBodyText As String)
        Try
            sPocket = "Bellows"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' This is the longest item in the Sub. It describes matching the red centre line to
            ' the two black lines and leaves box or inverted pleating to the sewer.
            AppendListItem("Fold the pocket along the red center line of the pleat, RIGHT sides together, bringing the two black lines together and press the pleat such that the center line is matched to the two black lines.  The pleat can be stitched as a box pleat or inverted pleat, as desired", sBodyText)
            AppendListItem("Baste along the top and bottom of the pocket to hold the pleat in place.", sBodyText)
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline. Stitch around the pocket as shown.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            ' The two figure names differ only in their trailing digit, which keeps the pairs easy
            ' to find in the POCKETS folder.
            sImageName = udtImagePath.GuideSheets & "POCKETS\BellowsPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\BellowsPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Box pocket: thirteen items and one figure. Clipping the corners comes before the two corner
    ''' seams, and each fold-and-stitch pair matches its own marking (circles, then rectangles).
    ''' </summary>
    Friend Sub SewBoxPocket(ByRef sBodyText As String)
        Try
            sPocket = "Box"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline. Stitch the two short ends and around the pocket pivoting at the darts.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            ' This step depends on the figure placed at the end of the Sub, since the text says
            ' "as shown" and gives no measurement.
            AppendListItem("Clip the corners as shown.", sBodyText)
            AppendListItem("With RIGHT sides together, fold left corner section matching the circle markings.", sBodyText)
            AppendListItem("Stitch along the corner seam.", sBodyText)
            AppendListItem("With RIGHT sides together, fold the right section matching the rectangle markings.", sBodyText)
            AppendListItem("Stitch along the corner seam.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            ' A single illustration, so there is no second divider in this Sub.
            sImageName = udtImagePath.GuideSheets & "POCKETS\BoxPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Control pocket: a preparatory note, eleven items, and a pair of figures chosen by garment
    ''' type. Unlike the patch-style pockets, it is sewn into the side seams, so its steps refer to
    ''' the pocket BAG and pocket FACING patterns by relative size.
    ''' </summary>
    Friend Sub SewControlPocket(ByRef sBodyText As String)
        Try
            sPocket = "Control"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            ' The note is inserted after the label and before SetListCounter, so it comes ahead of
            ' the list rather than being numbered as a step.
            Call InsertNote("Stitch all waistline darts prior to constructing the control pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finish to the long seam opposite the circle markings on the pocket BAG (smaller pattern).", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket FACING (larger pattern) to the front sideseam matching the waistline seams and marking symbols. Stitch between the circle markings on the sideseam using reinforcement stitches.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket BAG (smaller pattern) to the back sideseam matching the waistline seams and marking symbols. Stitch between the circles using reinforcement stitches.", sBodyText)
            AppendListItem("Apply desired seam finish to the front and back sideseams above the bottom circles separately.", sBodyText)
            AppendListItem("Open each pocket section out and press along the seamline pressing the seams toward the pocket sections.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the front and back sideseams and pocket sections matching the pocket BAG to the markings on the pocket FACING. ", sBodyText)
            ' The side seam is sewn in two passes, from the waistline down and from the hemline
            ' up, and each stops at its own circle so the pocket opening stays free between them.
            AppendListItem("Start at the waistline and stitch along the sideseam to the top circle being careful not to catch the pocket in the stitching backstitching at the top circle to reinforce.", sBodyText)
            AppendListItem("Starting at the hemline, stitch along the sideseam to the bottom circle.  Pivot at the bottom circle to stitch around the pocket FACING to the waistline of the facing.", sBodyText)
            AppendListItem("Clip diagonally through all layers to the bottom circle where it joins the sideseams.", sBodyText)
            AppendListItem("Press the sideseams open below the bottom circle and the pocket sections toward the front of the garment matching the pocket FACING center front with the garment center front. Baste the waistline seams together.", sBodyText)
            AppendListItem("Apply desired seam finish to the pocket bag.", sBodyText)
            CreateNumberedList(sBodyText)

            ' Pants and Shorts get the pants illustrations. Every other GarmentTypes value,
            ' including one added later, falls through to Case Else. For example, giGarmentType =
            ' GarmentTypes.Shorts places ControlPocketPants1.png and ControlPocketPants2.png,
            ' while any other type places ControlPocket1.png and ControlPocket2.png.
            Select Case giGarmentType
                Case GarmentTypes.Pants, GarmentTypes.Shorts
                    sImageName = udtImagePath.GuideSheets & "POCKETS\ControlPocketPants1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    ' The divider is repeated inside each branch because only one branch runs, and
                    ' each places two figures.
                    Call InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets & "POCKETS\ControlPocketPants2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")

                Case Else
                    sImageName = udtImagePath.GuideSheets & "POCKETS\ControlPocket1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    Call InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets & "POCKETS\ControlPocket2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front hip pocket: the shortest list in the module, with four items and one figure chosen by
    ''' garment type. The last step bastes the pocket along the waistline and side seams so that
    ''' later seams can catch it.
    ''' </summary>
    Friend Sub SewFrontHipPocket(ByRef sBodyText As String)
        Try
            sPocket = "Front Hip"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Clean finish the pocket opening and two outside seams.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket on the garment and top stitch in place.", sBodyText)
            AppendListItem("Baste along the waistline and sideseams.", sBodyText)
            CreateNumberedList(sBodyText)

            ' Same rule as the control pocket: Pants and Shorts get FrontHipPocketPants.png, and
            ' every other type gets FrontHipPocket.png. Each branch places one figure, so no
            ' divider is needed.
            Select Case giGarmentType
                Case GarmentTypes.Pants, GarmentTypes.Shorts
                    sImageName = udtImagePath.GuideSheets & "POCKETS\FrontHipPocketPants.png"
                    PlaceImageWithCaptionAbove(sImageName, "")

                Case Else
                    sImageName = udtImagePath.GuideSheets & "POCKETS\FrontHipPocket.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select


        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gathered pocket: twelve items and two figures. The first six items are the same text as in
    ''' SewBaseballPocket. After those, this Sub stitches around the whole pocket and miters the
    ''' seam allowances instead of forming corner pleats.
    ''' </summary>
    Friend Sub SewGatheredPocket(ByRef sBodyText As String)
        Try
            sPocket = "Gathered"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing to pocket band, if desired.", sBodyText)
            AppendListItem("Stitch two rows of basting stitches along the top seam line of the pocket.", sBodyText)
            AppendListItem("With WRONG sides together, fold one long edge of pocket band along the seam line and press.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the raw edge of the pocket band to the top of the pocket.", sBodyText)
            ' Relies on the two basting rows added three steps earlier, so those steps must stay
            ' ahead of this one.
            AppendListItem("Pull up the basting stitches gathering the pocket to fit the pocket band and stitch in place.", sBodyText)
            AppendListItem("Trim the seam allowances and press them toward the pocket band.", sBodyText)
            AppendListItem("With RIGHT sides together fold the pocket band in half down over the seam allowances. Stitch the two short sides of the pocket band and around the pocket, as shown. Cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the pocket band to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\GatheredPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\GatheredPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gusset pocket: eleven items and two figures. The corners are reinforced and clipped before
    ''' the gusset is pinned, so it can pivot at the bottom corners.
    ''' </summary>
    Friend Sub SewGussetPocket(ByRef sBodyText As String)
        Try
            sPocket = "Gusset"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' The only call in the module that passes the pair "1" and "2.5". The returned text
            ' becomes the reinforcement distance on each side of the corners.
            AppendListItem($"Stitch reinforcement stitches along the seam line {SetUnitTextPositions("1", "2.5")} on each side of the bottom right and left corners.  Clip both corners diagonally to the stitching.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the gusset to the pocket around the left, bottom, and right sides.", sBodyText)
            AppendListItem("Stitch the gusset to the pocket pivoting at the left and right bottom corners.", sBodyText)
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline.", sBodyText)
            ' Two actions share this item, stitching the gusset and trimming the top hem, so the
            ' list numbers one step fewer than there are operations.
            AppendListItem("Stitch around the gusset as shown. Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press. Top stitch in place, if desired", sBodyText)
            AppendListItem("Press the remaining seam allowances on the gusset to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\GussetPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\GussetPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hoodie pocket: seven items and one figure. Its item text is identical to the list in
    ''' SewLinedPocket, but it has a style label and no notes, and it places HoodiePocket.png.
    ''' </summary>
    Friend Sub SewHoodiePocket(ByRef sBodyText As String)
        Try
            sPocket = "Hoodie"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket to the pocket facing.", sBodyText)
            ' The opening left in this step is closed by the slipstitch step two items later.
            ' Turning the pocket through it in between depends on that order.
            AppendListItem("Stitch around the pocket along the seam line leaving a small opening for turning.", sBodyText)
            AppendListItem("Trim the seam allowances.  Clip any curves and cut any corners diagonally.", sBodyText)
            AppendListItem("Turn the pocket right side out through the opening and press.", sBodyText)
            AppendListItem("Slipstitch the opening closed.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket on the garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\HoodiePocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inseam pocket: nine items and one figure. The pocket sections are attached to the front and
    ''' back side seams separately before the side seams are joined around them.
    ''' </summary>
    Friend Sub SewInseamPocket(ByRef sBodyText As String)
        Try
            sPocket = "Inseam"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' Equal distances from the waistline on front and back make the two pocket sections
            ' line up when the side seams are pinned together later.
            AppendListItem("Mark the desired position of the pocket the on front and back garment sideseams equal distances down from the waistline of the garment.", sBodyText)
            AppendListItem("With RIGHT sides together, pin one pocket section to the front sideseam at the desired location matching the long straight edge of the pocket with the sideseam of the garment.  Stitch along the pocket seam line as shown.  Repeat for the back sideseam.", sBodyText)
            AppendListItem("Apply desired seam finish to the front and back sideseams between the circles separately.", sBodyText)
            AppendListItem("Open each pocket section out and press along the seamline.", sBodyText)
            AppendListItem("With RIGHT sides together and the front and back pocket sections extended, match and pin the garment front and back sideseams together above and below the pocket opening.", sBodyText)
            AppendListItem("Stitch the sideseams and around the pocket backstitching at each corner to reinforce the pocket opening.", sBodyText)
            ' Clipping comes after the reinforced stitching from the previous step, so the cut
            ' ends at stitched corners.
            AppendListItem("Clip diagonally through all layers above and below the pocket where it joins the sideseams.", sBodyText)
            AppendListItem("Press the sideseams open and the pocket sections toward the front of the garment.", sBodyText)
            AppendListItem("Apply desired seam finish to the pocket.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\InseamPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inset pocket: eleven items and one figure. The steps start at the waistline, and the final
    ''' item relies on the waistband seam to catch the back pocket bag.
    ''' </summary>
    Friend Sub SewInsetPocket(ByRef sBodyText As String)
        Try
            sPocket = "Inset"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' Written as the first numbered item rather than as an InsertNote, unlike the similar
            ' prerequisite in the jeans, scoop and trouser Subs.
            AppendListItem("Stitch any waistline darts or princess seams prior to attaching the inset pocket bag.", sBodyText)
            AppendListItem("With RIGHT sides together and matching the stitching lines, pin one pocket bag to the garment front along the waistline where desired.", sBodyText)
            AppendListItem("Stitch the pocket bag to the front between the marking circles reinforcing the stitches at each circle.", sBodyText)
            AppendListItem("Clip the seam allowances to the circles and trim the seams between the circles.", sBodyText)
            AppendListItem("Turn the pocket bag to the WRONG side of the front and press flat between the circles.", sBodyText)
            AppendListItem("Top stitch along opening, if desired.", sBodyText)
            AppendListItem("Pin the remaining pocket bag to the pocket bag attached to the front with the RIGHT side facing the attached pocket bag.", sBodyText)
            AppendListItem("Stitch around the two sides and the bottom of the pocket bag.", sBodyText)
            AppendListItem("Apply desired seam finish and press the pocket bag.", sBodyText)
            ' This step and the next refer to waistband construction covered elsewhere in the
            ' guide sheet, so this section assumes it is emitted before that one.
            AppendListItem("Attach the waistband to the garment as instructed being certain not to catch the pocket opening.", sBodyText)
            AppendListItem("The seam allowance for the back pocket bag section will be caught in the seamline for the waistband.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\insetPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Jeans pocket: a note, six items and two figures. The six items are word for word the same as
    ''' those in SewScoopPocket and SewWesternPocket, so only the label and the figure files tell
    ''' these styles apart.
    ''' </summary>
    Friend Sub SewJeansPocket(ByRef sBodyText As String)
        Try
            sPocket = "Jeans"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            ' The prerequisite is given as a note ahead of the list, so it is not counted among
            ' the six numbered steps.
            Call InsertNote("Stitch all waistline darts or pleats prior to constructing the pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the pocket bag to the garment front matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the pocket to the inside and press. Topstitch the pocket, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the pocket bag matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Stitch around the pocket bag making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finishes to the pocket bag.", sBodyText)
            AppendListItem("Baste the waistline and sideseams together.", sBodyText)
            CreateNumberedList(sBodyText)

            ' The first of two figures, placed after a blank line that separates it from the list
            ' code.
            sImageName = udtImagePath.GuideSheets & "POCKETS\JeansPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\JeansPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lined pocket or flap: seven items and one figure. It does not assign sPocket and uses a
    ''' fixed label, so the "&lt;style&gt; Pocket" pattern does not apply, and the two notes explain
    ''' that the illustrated patch pocket stands for the other styles.
    ''' </summary>
    Friend Sub SewLinedPocket(ByRef sBodyText As String)
        Try
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            ' The literal label is used instead of interpolating sPocket, so the shared field
            ' keeps the value left by the previous Sub.
            Call InsertStepLabel("Lined Pockets or Flaps", sBodyText)
            ' Two notes are inserted in turn before the list is opened. Their order here is the
            ' order in which they are emitted.
            Call InsertNote("The patch pocket is shown in the illustrations.  Instructions for completing all other pockets are the same except where noted.", sBodyText)
            Call InsertNote("Pockets may be drafted with both rounded and square corners.  Choose to sew the rounded or square corners, as desired.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket to the pocket facing.", sBodyText)
            AppendListItem("Stitch around the pocket along the seam line leaving a small opening for turning.", sBodyText)
            AppendListItem("Trim the seam allowances.  Clip any curves and cut any corners diagonally.", sBodyText)
            AppendListItem("Turn the pocket right side out through the opening and press.", sBodyText)
            AppendListItem("Slipstitch the opening closed.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket on the garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\LinedPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Patch pocket with a style name chosen by the caller: eight items and one figure. The sPocket
    ''' parameter hides the module field of the same name, so the label comes from the argument
    ''' ("Square" gives "Square Pocket"), and the field itself is left unchanged. The figure is
    ''' always PatchPocket.png, whatever name is passed.
    ''' </summary>
    Friend Sub SewPatchPocket(sPocket As String, ByRef sBodyText As String)
        Try
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            ' Reads the parameter, not the field, because the parameter takes precedence inside
            ' this Sub.
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote("Pockets may be drafted with both rounded and square corners.  Choose to sew the rounded or square corners, as desired.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline. Stitch around the pocket as shown.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\PatchPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pleated pocket: a corner note, nine items and one figure. The items are the patch pocket
    ''' list with a pleating step added at the front.
    ''' </summary>
    Friend Sub SewPleatedPocket(ByRef sBodyText As String)
        Try
            sPocket = "Pleated"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote("Pockets may be drafted with both rounded and square corners.  Choose to sew the rounded or square corners, as desired.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' Pleating comes first so that the later hem and seam steps sew through pleats that
            ' are already pressed.
            AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
            AppendListItem("Serge, overcast, or clean finish the top raw edge as desired.", sBodyText)
            AppendListItem("With RIGHT sides together fold the top edge down along foldline. Stitch around the pocket as shown.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\PleatedPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Scoop pocket: the same note text (with a leading space) and the same six items as the jeans
    ''' pocket, followed by its own two figures.
    ''' </summary>
    Friend Sub SewScoopPocket(ByRef sBodyText As String)
        Try
            sPocket = "Scoop"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote(" Stitch all waistline darts or pleats prior to constructing the pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the pocket bag to the garment front matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the pocket to the inside and press. Topstitch the pocket, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the pocket bag matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Stitch around the pocket bag making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finishes to the pocket bag.", sBodyText)
            AppendListItem("Baste the waistline and sideseams together.", sBodyText)
            CreateNumberedList(sBodyText)
            ' Only the file names distinguish this layout from SewJeansPocket.
            sImageName = udtImagePath.GuideSheets & "POCKETS\ScoopPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\ScoopPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Slash pocket: a note, seventeen items and two figures. The welt is made first, the window is
    ''' stitched, slashed and turned, and only then are the welt and pocket facing attached.
    ''' </summary>
    Friend Sub SewSlashPocket(ByRef sBodyText As String)
        Try
            sPocket = "Slash"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote("Stitch all front waistline darts prior to constructing the slash pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, fold the welt in half lengthwise and stitch both short ends.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the welt right side out and press.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket bag to the garment matching the raw edges of the sideseam and waistline and the hip marking symbol.", sBodyText)
            AppendListItem("Stitch around the marked rectangle with small reinforcement stitches.", sBodyText)
            ' The slash stops short of each end by the interpolated distance, then cuts diagonally
            ' into the corners. The triangular ends this leaves are pulled out two steps later to
            ' square the window.
            AppendListItem($"Slash through all layers along the center of the rectangle to within {SetUnitTextPositions("1/2", "1.25")} of each end and then diagonally into each corner.", sBodyText)
            AppendListItem("Turn the pocket through the opening to the WRONG side of the garment.", sBodyText)
            AppendListItem("Press the pocket flat around the window opening pulling out the triangular ends to create square corners.  Press the seam allowances away from the opening.", sBodyText)
            AppendListItem("Edge stitch around the pocket opening.", sBodyText)
            AppendListItem("Pin the welt next to the opening matching the raw edge of the welt with the seam line of the opening.", sBodyText)
            AppendListItem("Stitch the welt to the pocket.", sBodyText)
            ' The only call in the module that passes the pair "1/4" and "0.6".
            AppendListItem($"Trim the seam allowance to {SetUnitTextPositions("1/4", "0.6")}.", sBodyText)
            AppendListItem("On the RIGHT side of the garment, fold the welt up over the window opening and press.", sBodyText)
            AppendListItem("Stitch around the welt on three sides to hold it in place encasing the raw edges in the seam.", sBodyText)
            ' This item has no sewing action. It only reorients the garment for the facing steps
            ' that follow, and it is numbered like any other step.
            AppendListItem("Lay the garment with the WRONG side up.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the pocket bag matching the raw edges.", sBodyText)
            AppendListItem("Stitch around the entire pocket making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finish and press the pocket bag.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\SlashPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\SlashPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Trouser pocket: a note and six items. The items match the jeans pocket except for the final
    ''' basting wording, and two figures follow.
    ''' </summary>
    Friend Sub SewTrouserPocket(ByRef sBodyText As String)
        Try
            sPocket = "Trouser"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote("Stitch all waistline darts or pleats prior to constructing the pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the pocket bag to the garment front matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the pocket to the inside and press. Topstitch the pocket, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the pocket bag matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Stitch around the pocket bag making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finishes to the pocket bag.", sBodyText)
            AppendListItem("Baste along the waistline and sideseams.", sBodyText)
            CreateNumberedList(sBodyText)

            ' The first figure is placed after a blank line separating it from the list code. The
            ' divider keeps the two figures apart.
            sImageName = udtImagePath.GuideSheets & "POCKETS\TrouserPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\Trouserpocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tucked pocket: eleven items and two figures. A single pleat is pressed first and a doubled
    ''' band is attached; the item about basting the gathers in the banded styles is absent here.
    ''' </summary>
    Friend Sub SewTuckedPocket(ByRef sBodyText As String)
        Try
            sPocket = "Tucked"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' This pleat wording offers only box or inverted pleats. The flap overload uses
            ' different wording for the same two choices.
            AppendListItem("Fold and press pleat to form a tuck.  The red line is the center of the pleat.  Pleat can be folded and pressed as box or inverted pleat.", sBodyText)
            AppendListItem("With WRONG sides together, fold one long edge of pocket band along the seam line and press.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the raw edge of the pocket band to the top of the pocket.", sBodyText)
            AppendListItem("Trim the seam allowances and press them toward the pocket band.", sBodyText)
            AppendListItem("With RIGHT sides together fold the pocket band in half down over the seam allowances.  Stitch around the pocket, as shown.", sBodyText)
            AppendListItem("Trim the seam allowances for the top hem only and cut the upper corners diagonally.", sBodyText)
            AppendListItem($"Trim remaining seam allowances to {SetUnitTextPositions("1/2", "1.25")}, if wider.", sBodyText)
            AppendListItem("Turn the top hem to the outside pulling the corners out and press.", sBodyText)
            AppendListItem("Press the remaining seam allowances to the inside, mitering square corners, if desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\TuckedPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\TuckedPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Western pocket: the same note and six items as the scoop pocket, with its own pair of
    ''' figures.
    ''' </summary>
    Friend Sub SewWesternPocket(ByRef sBodyText As String)
        Try
            sPocket = "Western"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote(" Stitch all waistline darts or pleats prior to constructing the pocket.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the pocket bag to the garment front matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the pocket to the inside and press. Topstitch the pocket, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the pocket bag matching the waistline, sideseams, and marking symbols.", sBodyText)
            AppendListItem("Stitch around the pocket bag making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finishes to the pocket bag.", sBodyText)
            AppendListItem("Baste the waistline and sideseams together.", sBodyText)
            CreateNumberedList(sBodyText)
            ' Only the figure names distinguish this Sub's output from SewScoopPocket's.
            sImageName = udtImagePath.GuideSheets & "POCKETS\WesternPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\Westernpocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Welt pocket: seventeen items and two figures. It shares the reinforce, slash and turn steps
    ''' with SewSlashPocket, but its pocket bag has a longer side that is later folded down over the
    ''' opening instead of having a separate facing.
    ''' </summary>
    Friend Sub SewWeltPocket(ByRef sBodyText As String)
        Try
            sPocket = "Welt"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing to welt, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, fold the welt in half lengthwise and stitch both short ends.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the welt right side out and press.", sBodyText)
            ' The longer side of the bag goes on top because the later folding step brings it down
            ' to meet the shorter side.
            AppendListItem("With RIGHT sides together, pin the pocket bag to the garment in the desired location with the longer side on top.", sBodyText)
            AppendListItem("Stitch around the marked rectangle with small reinforcement stitches.", sBodyText)
            AppendListItem($"Slash through all layers along the center of the rectangle to within {SetUnitTextPositions("1/2", "1.25")} of each end and then diagonally into each corner.", sBodyText)
            AppendListItem("Turn the pocket bag through the opening to the WRONG side of the garment.", sBodyText)
            AppendListItem("Press the pocket flat around the window opening pulling out the triangular ends to create square corners.  Press the seam allowances away from the opening.", sBodyText)
            ' This step and the next both position the welt on the bottom seam line of the
            ' opening, before the welt is stitched to the pocket.
            AppendListItem("With the raw edge facing UP, pin the welt to the opening matching the raw edge of the welt with the bottom seam line of the opening.", sBodyText)
            AppendListItem("Pin the welt along the bottom of the pocket opening matching the welt raw edge to the bottom of the opening.  Stitch welt to the pocket .", sBodyText)
            AppendListItem("On the RIGHT side of the garment, fold the welt up over the window opening and press.", sBodyText)
            AppendListItem("Stitch around the welt on three sides to hold it in place encasing the bottom seam allowance.", sBodyText)
            AppendListItem("Lay the garment with the WRONG side up.", sBodyText)
            AppendListItem("Fold the longer side of the pocket bag down over the pocket opening at the foldline matching the raw edges of the shorter side and pin.", sBodyText)
            AppendListItem("Lay the garment on the machine with the RIGHT side up.  Fold the garment back so that the pocket bag is visible.", sBodyText)
            AppendListItem("Stitch around the pocket bag along the seam line catching the triangular ends and encasing the raw edges of the welt.", sBodyText)
            AppendListItem("Apply desired seam finish and press the pocket bag.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\WeltPocket1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\WeltPocket2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Zip patch pocket: a note on the window width, nine items and one figure. The window and
    ''' zipper are made in the pocket piece itself before the pocket is top stitched to the garment.
    ''' </summary>
    Friend Sub SewZipPatchPocket(ByRef sBodyText As String)
        Try
            sPocket = "Zip Patch"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            ' The note uses the same unit pair as the slash step, so the window width it describes
            ' and the distance in the slash step come from the same pair of values.
            Call InsertNote($"  The marked rectangle creates a {SetUnitTextPositions("1/2", "1.25")} window opening for the zipper.  If a wider window opening is desired for a larger zipper, remark the rectangle accordingly.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Finish the raw edges of the pocket and pocket facing.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the facing to the pocket over the marked rectangle.", sBodyText)
            AppendListItem("Stitch around the marked rectangle with small reinforcement stitches.", sBodyText)
            AppendListItem($"Slash through all layers along the center of the rectangle to within {SetUnitTextPositions("1/2", "1.25")} of each end and then diagonally into each corner.", sBodyText)
            AppendListItem("Turn the facing through the opening to the WRONG side of the garment.", sBodyText)
            AppendListItem("Press the pocket flat around the window opening pulling out the triangular ends to create square corners and pin the pocket section to hold it in place.", sBodyText)
            ' The zipper goes in from the wrong side so that it shows through the window pressed
            ' open in the previous step.
            AppendListItem("With the RIGHT side of the zipper against the WRONG side of the fabric, center the zipper inside the window opening and stitch around it as desired.", sBodyText)
            AppendListItem("Apply desired embellishments.", sBodyText)
            AppendListItem("Position pocket onto garment and top stitch in place.", sBodyText)
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "POCKETS\ZipPatchPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Zip pouch pocket: two notes, nine items and one figure. The window is cut through the
    ''' garment itself, and a pocket bag is then stitched over the facing on the inside.
    ''' </summary>
    Friend Sub SewZipPouchPocket(ByRef sBodyText As String)
        Try
            sPocket = "Zip Pouch"
            giStepCounter += 1
            sStepTitle = "Pockets"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertStepLabel($"{sPocket} Pocket", sBodyText)
            Call InsertNote("  The zip pouch pocket can also be constructed with a welt covering the pocket opening with or without a zipper.", sBodyText)
            ' Identical in wording to the zip patch note, apart from following the welt
            ' alternative note.
            Call InsertNote($"  The marked rectangle creates a {SetUnitTextPositions("1/2", "1.25")} window opening for the zipper.  If a wider window opening is desired for a larger zipper, remark the rectangle accordingly.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket facing to the garment in the desired location.", sBodyText)
            AppendListItem("Stitch around the marked rectangle with small reinforcement stitches.", sBodyText)
            AppendListItem($"Slash through all layers along the center of the rectangle to within {SetUnitTextPositions("1/2", "1.25")} of each end and then diagonally into each corner.", sBodyText)
            AppendListItem("Turn the pocket facing through the opening to the WRONG side of the garment.", sBodyText)
            AppendListItem("Press the pocket facing flat around the window opening pulling out the triangular ends to create square corners and pin the pocket section to hold it in place.", sBodyText)
            AppendListItem("With the RIGHT side of the zipper against the WRONG side of the fabric, center the zipper inside the window opening and stitch around it as desired.", sBodyText)
            ' The bag is positioned after the zipper is sewn, so the zipper stitching lies between
            ' the facing and the bag.
            AppendListItem("Lay the garment with the WRONG side up and position the pocket bag over the pocket facing matching the raw edges.", sBodyText)
            AppendListItem("Stitch around the entire pocket bag making certain not to catch the garment in the stitching.", sBodyText)
            AppendListItem("Apply desired seam finishes.", sBodyText)
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "POCKETS\ZipPouchPocket.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Flap without a style argument: two notes, ten items and the single PocketFlaps.png figure.
    ''' It emits the "Pocket Flaps" title but no label. Visual Basic chooses this overload when only
    ''' sBodyText is passed.
    ''' </summary>
    Friend Sub SewPocketFlap(ByRef sBodyText As String)
        Try
            giStepCounter += 1
            sStepTitle = "Pocket Flaps"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertNote(" The rectangle flap is shown in the illustrations.  Instructions for completing all other pockets are the same except where noted.", sBodyText)
            Call InsertNote("Flaps may be drafted with both rounded and square corners.  Choose to sew the rounded or square corners, as desired.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)
            ' This extra opening item is the only difference in the list compared with the styled
            ' overload's common steps.
            AppendListItem("Follow Flap Construction diagrams below.", sBodyText)
            AppendListItem("Apply interfacing to pocket facing, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket flap to the pocket facing.", sBodyText)
            AppendListItem("Stitch around the flap leaving the top edge open.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the flap right side out and press.", sBodyText)
            AppendListItem("Top stitch the flap, if desired.", sBodyText)
            ' The open edge faces down or toward centre front so that the fold in the final step
            ' turns the flap over its own seam allowance.
            AppendListItem("Position the flap in the desired location with the open edge facing down or toward the center of the garment.", sBodyText)
            AppendListItem("Stitch across the opening along the seam line.", sBodyText)
            AppendListItem("Trim the seam close to the stitching.", sBodyText)
            AppendListItem("Fold the flap down over the seam allowance and top stitch along the top of the flap encasing the raw edge.", sBodyText)
            CreateNumberedList(sBodyText)
            sImageName = udtImagePath.GuideSheets & "POCKETS\PocketFlaps.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Flap for a named style: two notes, the nine common items, and two figures. Style-specific
    ''' pleating steps are added first when sFlap matches.
    ''' </summary>
    Friend Sub SewPocketFlap(sFlap As String, ByRef sBodyText As String)
        Try
            giStepCounter += 1
            sStepTitle = "Pocket Flaps"
            Call InsertImageDivider()
            Call InsertStepTitle(sStepTitle, sBodyText)
            Call InsertNote(" The rectangle flap is shown in the illustrations.  Instructions for completing all other pockets are the same except where noted.", sBodyText)
            Call InsertNote("Flaps may be drafted with both rounded and square corners.  Choose to sew the rounded or square corners, as desired.", sBodyText)
            Call SetListCounter(True, sColSpan, sBodyText)

            ' "Bellows" adds two items and "Pleated" or "Tucked" add one, so the list has eleven
            ' or ten items. Any other value, such as "Welt", adds nothing and leaves the nine
            ' common items.
            Select Case sFlap
                Case "Bellows"
                    AppendListItem("Fold the pocket flap along the red center line of the pleat, RIGHT sides together, bringing the two black lines together and press the pleat such that the center line is matched to the two black lines.  The pleat can be stitched as a box pleat or inverted pleat, as desired", sBodyText)
                    AppendListItem("Baste along the top and bottom of the pocket flap to hold the pleat in place.", sBodyText)

                Case "Pleated", "Tucked"
                    AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  The pleats can be folded and pressed as a box or inverted pleat.", sBodyText)

            End Select

            ' These common items follow the Select Case whatever its outcome, so the
            ' style-specific steps always come before them in the list.
            AppendListItem("Apply interfacing to pocket facing, if desired.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the pocket flap to the pocket facing.", sBodyText)
            AppendListItem("Stitch around the flap leaving the top edge open.", sBodyText)
            AppendListItem("Trim the seam allowances and turn the flap right side out and press.", sBodyText)
            AppendListItem("Top stitch the flap, if desired.", sBodyText)
            AppendListItem("Position the flap in the desired location with the open edge facing down or toward the center of the garment.", sBodyText)
            AppendListItem("Stitch across the opening along the seam line.", sBodyText)
            AppendListItem("Trim the seam close to the stitching.", sBodyText)
            AppendListItem("Fold the flap down over the seam allowance and top stitch along the top of the flap encasing the raw edge.", sBodyText)
            CreateNumberedList(sBodyText)
            ' This overload uses PocketFlap1.png and PocketFlap2.png with a divider between them,
            ' whereas the other overload places PocketFlaps.png alone.
            sImageName = udtImagePath.GuideSheets & "POCKETS\PocketFlap1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            Call InsertImageDivider()

            sImageName = udtImagePath.GuideSheets & "POCKETS\PocketFlap2.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
