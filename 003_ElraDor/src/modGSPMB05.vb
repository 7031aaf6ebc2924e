''' <summary>
''' Builds the sewing instructions for a set of garment styles, with one Friend Sub per style, each
''' appending to the caller's body text passed ByRef. Each routine opens the same way: it bumps the
''' shared step counter giStepCounter, then emits an image divider and a step title. The body is one
''' or more lists. Each list is started with SetListCounter, filled with AppendListItem and closed
''' by CreateNumberedList, and guide images are placed from paths under udtImagePath.GuideSheets.
''' The module-level image and title strings are scratch space that each call overwrites, and
''' sColSpan is the single setting handed to every list.
''' </summary>
Module modGSPMB05
  ''' <summary>
  ''' Scratch holder for the current image path. Each assignment is used by the
  ''' PlaceImageWithCaptionAbove call on the same line, so its value never has to survive from one
  ''' routine to the next.
  ''' </summary>
  Private sImageName As String = ""
  ''' <summary>
  ''' Used, together with sImageName2, only by SewKimonoYokeWithPleats, to hand two paths at once to
  ''' PlaceImagesTwoWithCaption.
  ''' </summary>
  Private sImageName1 As String = ""
  Private sImageName2 As String = ""
  ''' <summary>
  ''' Title scratch string, rebuilt at the start of each routine before InsertStepTitle reads it.
  ''' </summary>
  Private sStepTitle As String = ""
  ''' <summary>
  ''' Passed unchanged to every SetListCounter call in the module, so editing it changes the setting
  ''' for all lists built here. Being ReadOnly, no routine can alter it between lists.
  ''' </summary>
  Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Chevron step: four list items, then the chevron guide image, in the standard title, list,
    ''' image order.
    ''' </summary>
    Friend Sub SewChevron(ByRef sBodyText As String)
        ' Incremented before InsertStepTitle runs, so any code that reads the shared counter while
        ' the title is built sees the new value. Each routine here increments it exactly once,
        ' even when it builds several lists.
        giStepCounter += 1
        ' The title is "Sew " followed by the shared style text udtStyleText.UStyle, so that value
        ' must be set before this call. The divider is inserted ahead of the title, so every step
        ' begins after a divider.
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        ' True and sColSpan are passed on every list start in the module. The items appended next
        ' sit between this call and the CreateNumberedList that closes the list.
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners on each chevron as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the chevron sections together matching the marking symbols and stitch along the seam lines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' Runs after the last AppendListItem, keeping list start, items and close in that order.
        ' Items added after this point would not belong to this list's start call.
        CreateNumberedList(sBodyText)
        ' The full path is the guide-sheet root plus a fixed relative path, and the caption is
        ' empty. Unlike the list calls, the image routine is not handed sBodyText.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\Chevron.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Curved yoke step: five items and one guide image. Staystitching and clipping come before the
    ''' pinning items that rely on them.
    ''' </summary>
    Friend Sub SewCurvedYokes(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Staystitch just to the inside of each curved seam as shown on the garment front And back.", sBodyText)
        AppendListItem("Clip carefully to the staystitching at the center point of each curved yoke as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the curved yoke sections together matching the marking symbols And stitch along the seam lines.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lower back to the upper back And stitch along the seam lines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\CurvedYokes.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Longest single list in the module: sixteen items that cover the shell, the lining and the
    ''' shoulders, followed by three images.
    ''' </summary>
    Friend Sub SewDeepPlunge(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("With RIGHT SIDES together, stitch the center front seam from the hemline to the diamond marking.", sBodyText)
        AppendListItem("Clip the seam allowance to the diamond marking.", sBodyText)
        AppendListItem("Repeat to stitch the lining center front.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the sideseams.", sBodyText)
        AppendListItem("Repeat to stitch the lining sideseams.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the lining to the garment as shown.", sBodyText)
        ' The shoulder seams are left open at this point because later items close them
        ' separately, with the lining allowances folded aside.
        AppendListItem("Stitch along the seam lines as shown between the diamond markings at center back.  DO NOT sew the shoulder seams.", sBodyText)
        AppendListItem("Clip the seam allowance to the diamond markings.", sBodyText)
        AppendListItem("Trim the seam allowances, cut the corners diagonally, and clip the curves.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the garment shoulder seams folding the lining seam allowances out of the way.", sBodyText)
        AppendListItem("Stitch the shoulder seams.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Fold the lining shoulder seam allowances in to cover the seams and stitch to close.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Three images are placed back to back with no InsertImageDivider between them, unlike the
        ' two-image routines such as SewDiamondInsets.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DeepPlunge1.png" : PlaceImageWithCaptionAbove(sImageName, "")
        ' The previous value of sImageName was already handed off on the line above, so
        ' overwriting it loses nothing.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DeepPlunge2.png" : PlaceImageWithCaptionAbove(sImageName, "")
        ' This image comes from the NECKLINES folder rather than the collection's own folder, so
        ' it depends on a second directory under the guide-sheet root.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\MAKE\CombinationShoulderFacingFinish.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Deep vee step: ten items covering corner reinforcement, a basted pleat and three joined
    ''' sections, then one image.
    ''' </summary>
    Friend Sub SewDeepVee(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corner on the skirt pleat And the bottom point of the front as shown.", sBodyText)
        AppendListItem("Clip diagonally into the corners just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the two skirt sections And stitch the center seam of the pleat And BASTE along the gray pleat marking as shown.", sBodyText)
        AppendListItem("Open the skirt out And match the basted seam to the stitched center seam And press.", sBodyText)
        AppendListItem("Stitch along the top seam of the pleat to secure.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin each section 1 to the skirt section 2 matching the marking symbols And stitch along the seam lines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin section 3 to section 1 matching the marking symbols as shown And stitch along the seam lines pivoting at the corner of the vee.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' Basting removal is the last item because the earlier items use the basted seam as the
        ' guide for pressing and stitching the pleat. Moving it up would change both the numbering
        ' and the sense.
        AppendListItem("Carefully remove the basting stitches along the center of the pleat.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DeepVee.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Diamond chemise step: six items and one image. The final item tells the reader to repeat the
    ''' steps for the back instead of listing them again.
    ''' </summary>
    Friend Sub SewDiamondChemise(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Stitch two rows of basting stitches between the circle markings on each front shoulder seam.", sBodyText)
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corners as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the back.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DiamondChemise.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Diamond inset step: seven items, then two images kept apart by a divider.
    ''' </summary>
    Friend Sub SewDiamondInsets(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of each corner as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        ' The side seams are stitched around the inset opening before the diamond sections are set
        ' in, so the pinning item for the diamonds follows.
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK as the sideseams.", sBodyText)
        AppendListItem("Stitch along the seam lines on each side of the diamond inset as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the diamond sections to the front And sides And stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DiamondInsets1.png" : PlaceImageWithCaptionAbove(sImageName, "")
        ' Separates the two inset images so that each one is set off on its own.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\DiamondInsets2.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Trim step: three items and one image, with no reinforcement or seam-finishing items.
    ''' </summary>
    Friend Sub SewFringedSheath(ByRef sBodyText As String)
        giStepCounter += 1
        ' Unlike the other routines, the title is the fixed text "Sew Trim" and does not read
        ' udtStyleText.UStyle, so the style name never appears in this step's heading.
        sStepTitle = "Sew Trim" : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Pin fringe or other trim sections to front and back along markings or space as needed for the length of the trim.", sBodyText)
        ' Here SetUnitTextPositions receives 1/8 and 0.3, a different pair from the 1 and 2.5 used
        ' for reinforcement stitches elsewhere.
        AppendListItem("Pin trim stopping " & SetUnitTextPositions("1/8", "0.3") & " from the center back seam line.", sBodyText)
        AppendListItem("Stitch to secure.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\Fringed.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Builds three labelled lists under one title instead of a single list: pleats, yoke to skirt,
    ''' then shoulders and sideseams. Each list repeats the label, SetListCounter, items and
    ''' CreateNumberedList sequence, while the step counter still rises only once.
    ''' </summary>
    Friend Sub SewKimonoYokeWithPleats(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        ' The note and the blank row go between the title and the first label, so they sit above
        ' all three lists.
        InsertNote("Pleats can be sewn and pressed as knife pleats, box pleats, or inverted pleats.", sBodyText)
        InsertBlankRow(sBodyText)
        ' InsertStepLabel is called before SetListCounter each time so that the label precedes its
        ' list. The same True and sColSpan are passed to each of the three list starts.
        InsertStepLabel("Stitch Pleats", sBodyText) : SetListCounter(True, sColSpan, sBodyText)
        '=====================================================================
        AppendListItem("Fold, baste, and press the pleats as desired.", sBodyText)
        AppendListItem("Baste pleats along top seam or topstitch, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Both pleat images come from the GLOSSARY folder, not the collection folder. They are
        ' placed side by side with their own captions through the two-image routine.
        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\KnifePleats.png"
        sImageName2 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Knife Pleats", "Box or Inverted Pleats")
        ' Separates the pleat images from the yoke instructions that follow.
        InsertImageDivider()
        InsertStepLabel("Stitch Yoke to Skirt", sBodyText) : SetListCounter(True, sColSpan, sBodyText)
        '======================================================================
        AppendListItem("With RIGHT SIDES together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke back to the skirt back matching the marking symbols and stitch.", sBodyText)
        CreateNumberedList(sBodyText)
        ' No divider or image comes before this label, so the third list runs straight on from the
        ' second.
        InsertStepLabel("Stitch Shoulders and Sideseams", sBodyText) : SetListCounter(True, sColSpan, sBodyText)
        '===========================================================================
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK along the shoulder seams and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Open out the front and back and finish the sleeve hems as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK along the sideseams seams and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Reinforce the corners at the underarms and clip diagonally just to the stitching.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The single collection image is placed after the third list, so it follows all three
        ' instruction groups.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\KimonoYokedPleats.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Oversized kimono step: thirteen items, then two images split by a divider.
    ''' </summary>
    Friend Sub SewOversizedKimono(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle markings on the hemline of the front and back as shown.", sBodyText)
        AppendListItem("Clip carefully just to the stitching at each rectangle marking.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the front and back together at the shoulder and waistline seams and stitch along the seam lines as shown.", sBodyText)
        ' The waistline is stitched only up to the rectangle markings, leaving the gap that the
        ' last item turns into the armhole.
        AppendListItem("Stitch the waistline seams from the sideseams to the rectangle markings and backstitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Open out the front and back and clean finish the front and back sideseams.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the front and back skirt together at the side seams and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the skirt front and back to the top front and back along the waistline seam matching the rectangle markings.", sBodyText)
        AppendListItem("Stitch along the seam lines between the rectangle markings as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Turn the garment right side out and align the front and back sideseams.", sBodyText)
        ' This item relies on the earlier clipped rectangle markings and the partly open
        ' waistline. It therefore has to stay last in the list.
        AppendListItem("Stitch along the marking line to create the armhole opening.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\OversizedKimono1.png" : PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\OversizedKimono2.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Pie wedge step: seven items and one image. The wedges are joined first so they can be set
    ''' into the circle opening left in the center front seam.
    ''' </summary>
    Friend Sub SewPieWedgeTop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("With RIGHT SIDES together, pin the four pie wedge sections together And stitch along the seamlines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the upper front to the lower front And stitch along the seam lines.", sBodyText)
        ' The center front seam is stitched above and below the circle only, leaving the opening
        ' that a later item fills with the wedge sections.
        AppendListItem("With RIGHT SIDES together, pin the front sections together along the center front seam And stitch along the seam lines above And below the circle opening.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together pin the pie wedge sections into the center front circle opening And stitch around the seam as shown. ", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\PieWedge.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Pleated crossover step: fourteen items and one image, with the first pleat formed before the
    ''' pleat section is joined to the right front.
    ''' </summary>
    Friend Sub SewPleatedCrossover(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("With RIGHT SIDES together, fold the pleat section along the marked center pleat line.  Baste along the marked outside pleat lines.", sBodyText)
        AppendListItem("Open the pleat out and press the pleat toward the edge without the circle marking.", sBodyText)
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corner at the circle marking symbol on the right front as shown.", sBodyText)
        AppendListItem("Clip diagonally into the corner just to the stitching at the circle marking symbol.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the pleat section to the right front matching the raw edges and circle markings.", sBodyText)
        ' The seam sewn in this item becomes the second pleat's center, and a later folding item
        ' refers back to it, so the two must stay in this order.
        AppendListItem("Stitch along the seam line as shown.  This seam line becomes the center of the second pleat.", sBodyText)
        AppendListItem("Finish the seam as desired.", sBodyText)
        AppendListItem("Open the pleat section and fold along the seam line just sewn matching the outer pleat markings and circle symbols.", sBodyText)
        AppendListItem("Baste along the pleat markings.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the top seam line of the pleat section to the lower seam line of the right front matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line.", sBodyText)
        AppendListItem("Finish the seam as desired.", sBodyText)
        ' Both pleats are still basted up to this point. Removing the basting therefore comes
        ' after every seam that crosses them.
        AppendListItem("Remove the basting stitches from both pleats.", sBodyText)
        AppendListItem("Press the pleat toward the sideseam.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\PleatedCrossover.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Princess pleat step: eleven items and one image, with pleats formed on the front and back
    ''' before the side seams join them.
    ''' </summary>
    Friend Sub SewPrincessPleats(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=======================================================================================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the corner of each front and back pleat as shown.", sBodyText)
        AppendListItem("Clip diagonally into the corners just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold along the center of each front and back pleat matching the raw edges above the pleat.", sBodyText)
        AppendListItem("Stitch along the seam lines above the pleats to the corner markings.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' The basting here gives the line that a later pressing item matches the pleat fold to.
        AppendListItem("Baste each pleat from the corner marking to hemline as shown.", sBodyText)
        AppendListItem("Open out the front and back on each side.", sBodyText)
        AppendListItem("From the WRONG side, press the center fold of each pleat to match the basted seam.", sBodyText)
        AppendListItem("Stitch along the top of each pleat from fold to fold.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the front and back at the sideseams. Stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\PrincessPleats.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Princess inset panel step: four items and one image, joining the upper and lower side fronts
    ''' before attaching them to the front.
    ''' </summary>
    Friend Sub SewPrincessWithInsetPanel(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("With RIGHT SIDES together, pin the upper and lower side fronts together and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the side fronts to the front and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\PrincessInsetPanel.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Scoop and swoop step: four items and one image. The curves are staystitched and clipped
    ''' before the two sections are joined.
    ''' </summary>
    Friend Sub SewScoopAndSwoop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Stay stitch along the upper and lower curved seams as shown.", sBodyText)
        AppendListItem("Clip the curves just to the stay stitching as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the upper and lower sections together and stitch along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\ScoopSwoop.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Square hemline step: nine items, then two images separated by a divider.
    ''' </summary>
    Friend Sub SewSquareHemlineTop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Staystitch the front back curved underarm seams as shown.", sBodyText)
        AppendListItem("Clip the curves carefully just to the stay stitching as shown.", sBodyText)
        ' The hemline corners get the same 1 and 2.5 reinforcement figures as the other corner
        ' routines.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the hemline corners as shown.", sBodyText)
        AppendListItem("Clip diagonally into the corners just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK matching the shoulder seams and stitch along the shoulder seam lines as shown.", sBodyText)
        ' Sleeve hems and square hemlines are finished while the pieces are still open flat,
        ' before the side seams close them.
        AppendListItem("Open out the front and the back clean finish the sleeve hems and square hemlines (not shown).", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK match the sideseams and stitch along the sideseams as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Clean finish the front and back bottom hemlines.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SquareHemline1.png" : PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SquareHemline2.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Teardrop inset step: the same layout as SewDiamondInsets plus a staystitching item for the
    ''' curved seams, giving eight items but only one image.
    ''' </summary>
    Friend Sub SewTeardropInsets(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of each corner as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        AppendListItem("Staystitch the curved seams and clip carefully just to the stay stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the FRONT to the BACK as the sideseams.", sBodyText)
        AppendListItem("Stitch along the seam lines on each side of the teardrop inset as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the teardrop sections to the front and sides and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\TeardropInset.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' X yoke step: six items and one image. Each yoke section goes to the front before the center
    ''' front section is added.
    ''' </summary>
    Friend Sub SewXYoke(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of each corner as shown.", sBodyText)
        AppendListItem("Clip diagonally into each corner just to the stitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin each yoke section to the front and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the center front section to the front sections and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\XYoke.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Yoked shirring step: eight items and one image. Unlike most corner routines, it has no
    ''' SetUnitTextPositions call and no reinforcement distance.
    ''' </summary>
    Friend Sub SewYokedWithShirring(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '=================================================================================================================
        AppendListItem("Stitch two rows of basting stitches between the circle markings on each front yoke seam.", sBodyText)
        AppendListItem("Stay stitch along the front yoke opening and the bottom seam of the yoke as shown.", sBodyText)
        AppendListItem("Clip carefully along the curved edges just to the stay stitching.", sBodyText)
        AppendListItem("Clip diagonally into each corner of the yoke just to the stitching as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke to the front matching the marking symbols.", sBodyText)
        ' Gathering comes after the yoke is pinned at the markings and before it is stitched, so
        ' the gathered length is fitted to the yoke first.
        AppendListItem("Pull the basting stitches to gather the front yoke seams to match the yoke at the circle markings.", sBodyText)
        AppendListItem("Pin and stitch the yoke to the front as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\YokedShirring.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Yoked placket step: twelve items, then two images separated by a divider.
    ''' </summary>
    Friend Sub SewYokedWithPlacket(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle : InsertImageDivider() : InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        '===================================================================================================================================
        AppendListItem("With RIGHT SIDES together, pin the left yoke facing to the left yoke and the right yoke facing to the right yoke.", sBodyText)
        AppendListItem("Stitching along the seam lines leaving the shoulder seams and bottom edges open as shown.", sBodyText)
        AppendListItem("Trim the seam allowances, clip the curves, and turn right side out and press.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin one side of the godet the left skirt front and the other side of the godet to the right skirt front and stitch along the seam lines as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the front to the skirt front and stitch along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' The overlap is basted at the center front so both yokes attach as one piece. A later
        ' item removes this basting once the seam is sewn.
        AppendListItem("Overlap the right yoke over the left yoke matching the center front marking.  Baste along the center front marking.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the right and left yokes to the front and stitch along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Remove the center front basting.", sBodyText)
        AppendListItem("Attach buttons and buttonholes, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\YokedPlacket1.png" : PlaceImageWithCaptionAbove(sImageName, "")
        ' Separates the two placket images in the same way as the other two-image routines.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\YokedPlacket2.png" : PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
