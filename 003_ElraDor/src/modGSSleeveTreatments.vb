''' <summary>
''' Builds the sewing-instruction steps for each sleeve treatment, appending them to a caller-owned
''' body string passed ByRef. Every method follows one sequence: bump the shared step counter, add
''' an image divider and a title made from udtStyleText.SleeveTreatment, open a list with
''' SetListCounter, append items, close it with CreateNumberedList, then place one or more images
''' whose paths are built on udtImagePath.GuideSheets. Select Case blocks on the treatment name pick
''' both the extra list items and the picture, so the text and the image come from the same string.
''' The four methods whose steps end by setting the sleeve into the armhole also show the ease
''' picture and finish by calling SetInSleeveTreatments.
''' </summary>
Module modGSSleeveTreatments
    ''' <summary>
    ''' Title text shared by every method except SewSleeveTrtBackInsets, which builds its title in a
    ''' local instead; each call overwrites it before use, so no title carries over between calls.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Module-level image path reused by most methods. A method that sets it only inside a Select
    ''' Case leaves it holding the path from an earlier call when the treatment name matches no
    ''' Case, and that earlier path is then the one placed.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Passed as the second argument to every SetListCounter call in this module, so changing it
    ''' affects every list opened here at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Handles five treatment names in two Select blocks: the first groups them by technique
    ''' (flounce, ruffle, wing) to pick the list items, and the second maps each name to its own
    ''' picture. For example, 'Dart Seam Ruffle' gets the same seven ruffle items as 'Back Ruffle
    ''' Inset' but DartSeamRuffle.png. A name matching neither Select produces a title and an empty
    ''' list, and the image call receives an empty path.
    ''' </summary>
    Friend Sub SewSleeveTrtBackInsets(ByRef sBodyText As String)
        Dim sStep As String = ""
        ' Kept local rather than using sImageName, so a call with an unmatched name hands over its
        ' own empty value and never a path left by another method.
        Dim sFlouncePath As String = ""

        ' Incremented once per call and before any output, so each treatment counts as exactly one
        ' step however many list items or images follow; every method in this module does the
        ' same.
        giStepCounter += 1
        sStep = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        ' The divider always comes before the title in every method, so each step's title follows
        ' a divider.
        InsertImageDivider()
        InsertStepTitle(sStep, sBodyText)
        ' Opens the list; every AppendListItem below must come after this call and before
        ' CreateNumberedList, a pairing each method in this module keeps.
        SetListCounter(True, sColSpan, sBodyText)
        ' Item counts differ by group: flounce gives 5 items, ruffle 7 and wing 8.
        Select Case udtStyleText.SleeveTreatment
            Case "Back Flounce Inset", "Dart Seam Flounce"
                AppendListItem("Finish the outside edge of the flounce as desired.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the flounce to the dart seam of the sleeve front matching the circle markings. Baste in place..", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the sleeve back to the sleeve front along the dart seam and over the flounce.", sBodyText)
                AppendListItem("Stitch along the seam line as shown.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam.", sBodyText)
            Case "Back Ruffle Inset", "Dart Seam Ruffle"
                AppendListItem("With WRONG SIDES together, fold the ruffle in half lengthwise along the foldine and press.", sBodyText)
                AppendListItem("Stitch two rows of basting stitches inside the seam allowance along the curved edge.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the ruffle to the dart seam of the sleeve front matching the circle markings.", sBodyText)
                AppendListItem("Pull up the basting stitches to evenly gather the ruffle between the circle markings.Baste in place.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the sleeve back to the sleeve front along the dart seam and over the ruffle.", sBodyText)
                AppendListItem("Stitch along the seam line as shown.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam.", sBodyText)
            Case "Back Wing Inset"
                AppendListItem("With RIGHT SIDES together, fold the wing section in half along the center fold line.", sBodyText)
                AppendListItem("Stitch along the shorter bottom seam line.", sBodyText)
                AppendListItem("Trim the seam and turn right side out and press.", sBodyText)
                AppendListItem("Lay two wing sections one on top of the other matching the raw edges.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the wing sections to the lower back dart seam of the sleeve front matching the circle markings. Baste in place.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the sleeve back to the sleeve front along the dart seam and over the wing sections.", sBodyText)
                AppendListItem("Stitch along the seam line as shown.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam.", sBodyText)
        End Select
        ' Closes the list before any image is placed; every method orders these two calls the same
        ' way.
        CreateNumberedList(sBodyText)
        Select Case udtStyleText.SleeveTreatment
            Case "Back Flounce Inset"
                sFlouncePath = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\BackFlounceInset.png"
            Case "Back Ruffle Inset"
                sFlouncePath = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\BackRuffleInset.png"
            Case "Back Wing Inset"
                sFlouncePath = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\BackWingInset.png"
            Case "Dart Seam Flounce"
                sFlouncePath = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\DartSeamFlounce.png"
            Case "Dart Seam Ruffle"
                sFlouncePath = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\DartSeamRuffle.png"
        End Select
        ' Called whether or not a Case matched, with an empty caption; every image in this module
        ' is placed with an empty caption.
        PlaceImageWithCaptionAbove(sFlouncePath, "")
    End Sub

    ''' <summary>
    ''' Builds a banded sleeve step that ends with inserting the sleeve into the armhole. The list
    ''' is the base band sequence, then the flounce or ruffle items, then the four armhole items,
    ''' with one dart item first when SleeveStyle is 3. Example: 'Band with Flounce' with
    ''' SleeveStyle 2 gives 9 + 6 + 4 = 19 items; 'Band with Ruffle' with SleeveStyle 3 gives 1 + 9
    ''' + 8 + 4 = 22.
    ''' </summary>
    Friend Sub SewSleeveTrtBands(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The note is inserted before SetListCounter, so it sits outside the numbered list; the
        ' same note appears at this position in each armhole-insertion method.
        InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Only the value 3 adds the dart item, which then becomes item 1 and shifts every later
        ' number by one; any other SleeveStyle skips it.
        Select Case udtStyle.SleeveStyle
            Case Is = 3 '       'Set-in shapes only
                AppendListItem("Stitch the darts at the sleeve cap and press to one side.", sBodyText)
        End Select
        ' SetUnitTextPositions receives a fraction string and a decimal string, and its result is
        ' spliced into the sentence, so the distance wording comes entirely from that function.
        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
        AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the sleeve band in half matching the short sides and stitch along the short seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam flat.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the upper seam of the band to the lower seam of the sleeve.", sBodyText)
        AppendListItem("Stitch around the band along the seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
        ' Any other treatment name adds nothing here, so the band items run straight into the
        ' armhole items.
        Select Case udtStyleText.SleeveTreatment
            Case "Band with Flounce"
                AppendListItem("Finish the outer edge of the flounce as desired.", sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the flounce in half matching the short seams and stitch along the short seam.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the flounce the lower seam of the band matching the flounce seam with the sleeve underarm seam.", sBodyText)
                AppendListItem("Stitch around the flounce along the seam line.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam up.", sBodyText)
            Case "Band with Ruffle"
                AppendListItem("Stitch two rows of basting stitches along one long seam of the ruffle.", sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the ruffle in half matching the short seams and stitch along the short seam.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                AppendListItem("Finish the ruffle hem as desired.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the seam with the basting stitches to the lower seam of the band matching the ruffle seam with the sleeve undearm seam.", sBodyText)
                AppendListItem("Pull up the basting stitches to fit the ruffle to the band and pin.", sBodyText)
                AppendListItem("Stitch around the ruffle along the seam line.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam up.", sBodyText)
        End Select
        ' These four armhole items are word-for-word the same in all four insertion methods, so a
        ' wording change must be repeated in each.
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pin the sleeve to the bodice at the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.   Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The ease picture is placed first, then a divider, then the treatment picture, giving two
        ' images per call.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        ' If the name matches neither Case, sImageName still holds the SleeveEase path set above,
        ' so the ease picture is placed a second time.
        Select Case udtStyleText.SleeveTreatment
            Case "Band with Flounce"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\BandFlounce.png"
            Case "Band with Ruffle"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\BandRuffle.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
        ' Called last, after both images are placed; all four armhole-insertion methods end with
        ' this call and the other five never make it.
        SetInSleeveTreatments(sBodyText)
    End Sub
    ''' <summary>
    ''' Fixed sequence with no branching on the treatment name: four items and chevron.png whatever
    ''' the name holds.
    ''' </summary>
    Friend Sub SewSleeveTrtChevron(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The "1" and "2.5" pair is the same one used for reinforcement stitching in the inset and
        ' pointed methods.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on each chevron as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the chevron sections together and stitch along the seam lines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\chevron.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Serves 'Diamond Inset' and 'Teardrop Inset'. The teardrop adds a stay-stitch item as the
    ''' third item, so Diamond gives 6 items and Teardrop 7; both share the remaining steps.
    ''' </summary>
    Friend Sub SewSleeveTrtDiamondInsets(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on the upper and lower sleeves sleeve as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        Select Case udtStyleText.SleeveTreatment
            ' Only this name adds the stay-stitch item; 'Diamond Inset' reaches no Case here and
            ' goes straight on to the seam items.
            Case "Teardrop Inset"
                AppendListItem("Stay stitch the curves and clip carefully to the stay stitching as shown.", sBodyText)
        End Select
        AppendListItem("With RIGHT SIDES together, pin the upper sleeve to the lower sleeve.  Stitch along the right and left seam lines.", sBodyText)
        AppendListItem("Finish seams as desired and press.", sBodyText)
        AppendListItem("Pin the inset to the sleeve and stitch around the inset along the seam line.", sBodyText)
        AppendListItem("Finish seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        ' With any other name no Case sets sImageName, so the path left by the previous call in
        ' this module is placed.
        Select Case udtStyleText.SleeveTreatment
            Case "Teardrop Inset"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\TeardropInsets.png"
            Case "Diamond Inset"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\DiamondInsets.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Flared slit sleeve: ten fixed items (eleven when SleeveStyle is 3), then the ease picture, a
    ''' divider, flaredslit.png and SetInSleeveTreatments. Nothing here branches on the treatment
    ''' name.
    ''' </summary>
    Friend Sub SewSleeveTrtFlaredSlit(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyle.SleeveStyle
            Case Is = 3 '       'Set-in shapes only
                AppendListItem("Stitch the darts at the sleeve cap and press to one side.", sBodyText)
        End Select
        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the sleeve in half matching the underarm seams and stitch along the seam line.", sBodyText)
        AppendListItem("Finish seams as desired and press.", sBodyText)
        AppendListItem("Finish the two short seams and the hemline line on the lower sleeve as desired.  Lower sleeve can be lined, if desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lower sleeve to the upper sleeve matching the marking symbols and stitch along the seam line.", sBodyText)
        AppendListItem("Finish seams as desired and press.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pin the sleeve to the bodice at the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.   Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Same image sequence as the other insertion methods: ease picture, divider, treatment
        ' picture.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\flaredslit.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        SetInSleeveTreatments(sBodyText)
    End Sub
    ''' <summary>
    ''' Serves 'Inset Pleats' and 'Inset Gathers', each opening its own list inside the Select.
    ''' Pleats produce two lists: a one-item glossary list with a note, closed at once, then a
    ''' labelled list of two items that the shared finishing item after the Select joins as its
    ''' third. Gathers produce one list of five items plus that shared item, six in all.
    ''' </summary>
    Friend Sub SewSleeveTrtFrontInsets(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' SetListCounter is called only inside the Cases, so with any other name the shared item
        ' below is appended with no list opened in this call.
        Select Case udtStyleText.SleeveTreatment
            Case "Inset Pleats"
                InsertStepLabel("Stitch Pleats", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("See the Glossary on stitching pleats.", sBodyText)
                ' The note is inserted while the first list is still open, between its only item
                ' and CreateNumberedList.
                InsertNote(" Pleats can be sewn and pressed as knife pleats or box pleats, as desired.", sBodyText)
                CreateNumberedList(sBodyText)
                ' The second SetListCounter starts a fresh list after the first one was closed,
                ' under its own label.
                InsertStepLabel("Complete the Insets", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on the sleeve and inset panel as shown.", sBodyText)
                AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the inset panel to the sleeve and stitch along the the three seamlines as shown.", sBodyText)
            Case "Inset Gathers"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on the sleeve and inset panel as shown.", sBodyText)
                AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
                AppendListItem("Stitch two rows of basting stitches along one long seam line just to each corner.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the inset panel to the sleeve.", sBodyText)
                AppendListItem("Pull the basting stitches up to match the inset panel with the sleeve seam and stitch along the three seam lines as shown.", sBodyText)
        End Select
        ' Shared by both Cases; it becomes the final item of whichever list the Case left open.
        AppendListItem("Finish the seams as desired and press toward the inset panel.", sBodyText)
        CreateNumberedList(sBodyText)
        ' An unmatched name leaves sImageName as an earlier call set it, the same fallback as the
        ' other methods that set it only in a Case.
        Select Case udtStyleText.SleeveTreatment
            Case "Inset Pleats"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\InsetPleats.png"
            Case "Inset Gathers"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\InsetGathers.png"

        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Low puff sleeve: the sleeve, puff and band are joined in sewing order before the armhole
    ''' steps, giving 23 items (24 when SleeveStyle is 3), then the two pictures and
    ''' SetInSleeveTreatments.
    ''' </summary>
    Friend Sub SewSleeveTrtLowPuff(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyle.SleeveStyle
            Case Is = 3 '       'Set-in shapes only
                AppendListItem("Stitch the darts at the sleeve cap and press to one side.", sBodyText)
        End Select
        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
        AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
        ' The puff is basted on both edges here because it is gathered twice below, once to fit
        ' the sleeve and once to fit the band.
        AppendListItem("Stitch two rows of basting stitches along top and bottom seams of the puff section just to the underarm seam lines.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the puff section in half matching the short sides and stitch along the short seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam flat.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the upper seam of the puff to the lower seam of the sleeve matching the underarm seams.", sBodyText)
        AppendListItem("Pull up the basting stitches to fit the puff section to the sleeve and pin.", sBodyText)
        AppendListItem("Stitch around the puff section along the seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
        ' The band items follow the puff-to-sleeve seam because the puff's lower edge is then
        ' fitted to the finished band loop.
        AppendListItem("With RIGHT SIDES together, fold the sleeve band in half matching the short sides and stitch along the short seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam flat.", sBodyText)
        AppendListItem("With WRONG SIDES together, fold up the lower edge of the band along the seam line and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lower seam of the puff section to the band matching the underarm seams.", sBodyText)
        AppendListItem("Pull up the basting stitches to fit the puff section to the band and pin.", sBodyText)
        AppendListItem("Stitch around the puff section along the seam line.", sBodyText)
        AppendListItem("Trim the seam allowances and press the seam down.", sBodyText)
        AppendListItem("Fold the band in half up over the gathered seam and press.  Stitch in place.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pin the sleeve to the bodice at the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.   Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\lowpuff.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        SetInSleeveTreatments(sBodyText)
    End Sub
    ''' <summary>
    ''' Serves 'Pointed', 'Stepped' and 'Rounded': all get the reinforcement and clipping items,
    ''' Rounded adds a stay-stitch item, and two shared items follow. Pointed and Stepped give 4
    ''' items and Rounded 5; each name has its own picture.
    ''' </summary>
    Friend Sub SewSleeveTrtPointed(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' With any other name only the two shared items are appended, and the image falls back to
        ' whatever sImageName held before.
        Select Case udtStyleText.SleeveTreatment
            Case "Pointed", "Stepped"
                AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on the upper and lower sleeves sleeve as shown.", sBodyText)
                AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
            Case "Rounded"
                AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on the upper and lower sleeves sleeve as shown.", sBodyText)
                AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
                AppendListItem("Staystitch curved seams and clip just to the stay stitching.", sBodyText)
        End Select
        AppendListItem("With RIGHT SIDES together, pin the upper sleeve to the lower sleeve and stitch along the seam line.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        Select Case udtStyleText.SleeveTreatment
            Case "Pointed"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\pointed.png"
            Case "Rounded"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\rounded.png"
            Case "Stepped"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\stepped.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Tie opening sleeve: facing, tie, underarm seam and tie attachment, then the armhole steps,
    ''' giving 19 fixed items (20 when SleeveStyle is 3). No step branches on the treatment name,
    ''' and the method ends like the other insertion methods with the two pictures and
    ''' SetInSleeveTreatments.
    ''' </summary>
    Friend Sub SewSleeveTrtTieOpening(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveTreatment & " Sleeve Treatment"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyle.SleeveStyle
            Case Is = 3 '       'Set-in shapes only
                AppendListItem("Stitch the darts at the sleeve cap and press to one side.", sBodyText)
        End Select
        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the facing to the sleeve matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line.  Stitch reinforcement stitches on each side of the point.", sBodyText)
        AppendListItem("Clip carefully to the point.", sBodyText)
        AppendListItem("Trim the seam allowances, turn the facing to the inside of the sleeve and press.  Top stitch if desired.", sBodyText)
        ' The tie is left open between the filled circles; items further down close that opening
        ' with a slip stitch once the tie is stitched to the sleeve.
        AppendListItem("With RIGHT SIDES together, pin the tie facing to the tie matching the marking symbols and stitch along the seam line leaving the seam open between the filled circle markings.", sBodyText)
        AppendListItem("Clip the seam allowances to the filled circle markings.", sBodyText)
        AppendListItem("Trim the seam allowances, turn right side out and press.  Top stitch if desired.", sBodyText)
        AppendListItem("Fold one of the remaining raw edges to the inside of the tie along the seam line and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the sleeve in half lengthwise matching the underarm seams.  Stitch along the underarm seam line.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press the seams.", sBodyText)
        ' This turn must come before the tie-pinning item, which pins the tie to the lower edge of
        ' the turned sleeve.
        AppendListItem("Turn the sleeves RIGHT SIDE out.", sBodyText)
        AppendListItem("Pin the tie to the lower edge of the sleeve matching the circle markings to the sleeve underam and the filled circle markings.  The tie ends should be loose between the faced opening.", sBodyText)
        AppendListItem("Stitch between the filled circle markings being careful not to catch the seam allowance that is pressed to the inside of the tie.", sBodyText)
        AppendListItem("Trim the seam allowances and press them down inside the opening.  Slip stitch to close the opening.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pin the sleeve to the bodice at the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.   Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
        ' Closes the single list holding all facing, tie and armhole items; nothing after this
        ' adds list items.
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SLEEVETREATMENTS\TieOpening.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        SetInSleeveTreatments(sBodyText)
    End Sub

End Module
