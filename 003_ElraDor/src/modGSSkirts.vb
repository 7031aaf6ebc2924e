''' <summary>
''' Writes the skirt-related steps of the guide sheet. Each routine appends numbered lists to the
''' caller's sBodyText and places its images through separate calls that do not take sBodyText.
''' </summary>
Module modGSSkirts
    ''' <summary>
    ''' These fields belong to the module and are shared by every routine. Each routine overwrites
    ''' them, so a value left over from an earlier call stays until the next assignment.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Holds the full path of the one image the current step places next. Most routines rebuild it
    ''' just before PlaceImageWithCaptionAbove, so each call shows the path assigned immediately
    ''' above it. SewFlouncedSkirt and SewTrims instead assign it inside the branch that wrote the
    ''' matching steps. The path starts with udtImagePath.GuideSheets, followed by a subfolder and a
    ''' file name.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' The column span passed to every SetListCounter call in this module.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' The first slot of a two- or three-image row. The numbered fields are passed in order to
    ''' PlaceImagesTwoWithCaption or PlaceImagesThreeWithCaption, so slot 1 pairs with the first
    ''' caption argument.
    ''' </summary>
    Private sImageName1 As String = ""
    ''' <summary>
    ''' The second slot of an image row. In SewCircleSkirt and SewEightPanelSkirt this slot holds
    ''' the ZIP or SP sideseam picture, and its caption is the second caption argument.
    ''' </summary>
    Private sImageName2 As String = ""
    ''' <summary>
    ''' The third slot, used only by the three-image calls in SewEightPanelSkirt and SewSlinkySkirt.
    ''' It is paired with the third caption argument.
    ''' </summary>
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Only SewCircleSkirt assigns this field, from GetGSSkirtName. The same value goes into the
    ''' step title and into both sideseam image file names, so the title and the pictures always
    ''' name the same skirt.
    ''' </summary>
    Private sStyle As String = ""
    ''' <summary>
    ''' Closure abbreviation used as a file-name prefix. SewCircleSkirt, SewTieredSkirt and
    ''' SewYokedSkirt fill it from GetGSLowerClosureAbbr, and SewSlinkySkirt fills it from
    ''' GetGSLowerSideClosureAbbr. Because the field is shared, a routine that reads it must assign
    ''' it first in the same call, as SewCircleSkirt and SewSlinkySkirt do.
    ''' </summary>
    Private sClosure As String = ""

    ''' <summary>
    ''' Two lists, one for the godet and one for the yokes, followed by a single illustration.
    ''' </summary>
    Friend Sub SewAsymmetricalSkirt(ByRef sBodyText As String)
        ' Each Sew routine advances giStepCounter once, giving one guide-sheet step per call.
        giStepCounter += 1
        ' The skirt name comes from the LStyle text and is not fixed. A value L produces the title
        ' "Sew L Skirt", and that title goes to InsertStepTitle two calls later.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        ' The divider call does not take sBodyText, so it works on the image side of the output
        ' rather than the step text. Every routine that writes a title calls it before the title,
        ' and it is called again between two images placed one after another.
        InsertImageDivider()
        ' The title is appended only after giStepCounter has been advanced, so the new count is
        ' already set when the title is written.
        InsertStepTitle(sStepTitle, sBodyText)

        ' The label is appended while no list is open, so it sits between lists rather than inside
        ' one. Each label in this module is followed directly by SetListCounter.
        InsertStepLabel("Insert the Godet", sBodyText)
        ' Items appended between SetListCounter and CreateNumberedList form one numbered list.
        ' Each opened list is closed once its items are in.
        SetListCounter(True, sColSpan, sBodyText)
        ' The steps give the left front before the right front. Reordering these items changes the
        ' numbers the reader sees, because numbering follows the order of the appends.
        AppendListItem("With RIGHT sides together, pin the godet to the left skirt front and stitch just to the point of the godet and backstitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the godet to the right skirt front and stitch just to the point of the godet and backstitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams out toward the skirt sections.", sBodyText)
        ' Closing the godet list here lets the yoke label that follows sit outside it.
        ' SetListCounter on the next lines then opens a second list, which is numbered on its own.
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew the Yokes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches on each side of the front yoke point and clip.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front yoke to the skirt front.", sBodyText)
        AppendListItem("Stitch along the seam line pivoting at the point where the godet is attached.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams down.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the back yoke to the skirt back.", sBodyText)
        AppendListItem("Stitch along the seam line.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams down.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The image comes after the closed list, so it follows the step text.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\AsymmetricalSkirt.png"
        ' The empty second argument places the picture with no caption text. Every single-image
        ' call in this module passes an empty caption.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Gathered flounces get the full ruffle sequence: fold, ease-stitch, pull up the stitches,
    ''' then sew the flounce in. Every other flounce is hemmed flat and basted in.
    ''' </summary>
    Friend Sub SewCabanaSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' Unlike the other Sew routines, the title here is a fixed string and does not depend on
        ' any style text.
        sStepTitle = "Sew Cabana Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' One list is opened before the branch, so whichever Case runs fills the same list, and
        ' the single CreateNumberedList after End Select closes it. A branch must not open or
        ' close a list of its own.
        SetListCounter(True, sColSpan, sBodyText)
        ' The test is an exact string comparison on the SkirtFlounce text. Any value other than
        ' "Gathered", including an empty string, gets the four flat-hem steps in Case Else.
        Select Case udtStyleText.SkirtFlounce
            Case "Gathered"
                AppendListItem("With RIGHT sides together, pin two flounce sections together at the sideseams and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("To hem the flounce, with WRONG sides together, fold the flounce in half lengthwise matching the raw edges and press.", sBodyText)
                ' SetUnitTextPositions is evaluated first, and its result is spliced into the
                ' sentence by &. The item therefore carries both measurements, 1/8 in and 0.3 cm,
                ' about 0.32 cm rounded.
                AppendListItem("Baste two rows of ease stitches through both thicknesses along the front and back top seamline breaking the stitches at each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce along the skirt front edge.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                AppendListItem("Baste the flounce to the skirt along the seam line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the skirt side front over the flounce along the front skirt edge and stitch.", sBodyText)
                AppendListItem("Finish the seam as desired.", sBodyText)
                AppendListItem("Press the flounce down toward the hem.", sBodyText)
            Case Else
                AppendListItem("Finish the flounce hem as desired.  The flounce can be lined, if desired.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce along the skirt front edge and baste the flounce to the skirt.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the skirt side front over the flounce along the front skirt edge and stitch.", sBodyText)
                AppendListItem("Finish the seam as desired.", sBodyText)
        End Select
        ' This is the only close for the list opened before the branch. It runs for both branches,
        ' so the step text is complete before the picture is chosen.
        CreateNumberedList(sBodyText)

        ' SkirtFlounce is tested a second time, here for the image. "Gathered" must map to the
        ' ruffle picture, the same branch that produced the gathering steps above.
        Select Case udtStyleText.SkirtFlounce
            Case "Gathered"
                sImageName = udtImagePath.GuideSheets & "SKIRTS\CabanaSkirtRuffle.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "SKIRTS\CabanaSkirtFlounce.png"
        End Select
        ' One image is placed whichever branch ran. The path comes from the second Select directly
        ' above, not from the earlier list branch.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the chevron skirt step in three lists: preparing the chevron point, joining the
    ''' chevrons top to bottom, and finishing the seams. The chevron count in the title and the
    ''' extra join steps both come from udtStyle.NumTiers, and one fixed picture follows.
    ''' </summary>
    Friend Sub SewChevronSkirt(ByRef sBodyText As String)
        ' The counter is advanced before the title is built, as in the other Sew routines, so each
        ' call counts as one step.
        giStepCounter += 1
        ' VB evaluates + before &, so the title counts the chevrons as NumTiers + 2. For example,
        ' NumTiers 1 gives "Sew 3 Chevron Skirt", 2 gives 4 and 3 gives 5. This matches the Select
        ' below, which adds Chevron 4 for value 2 and Chevrons 4 and 5 for value 3.
        sStepTitle = "Sew " & udtStyle.NumTiers + 2 & " Chevron Skirt"

        ' The divider comes before the title, as in every titled routine in the module.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Prepare Chevrons", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The measurement pair is 1 in and 2.5 cm, where 1 in is about 2.54 cm rounded. The
        ' reinforcement stitches come before the clip in the next item, so the clip stops at
        ' stitching that is already in place.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the top chevron point.", sBodyText)
        AppendListItem("Clip just to the stitching at the point.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Front and Back Chevrons to Skirt Yoke", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The join list always starts with Chevron 1 at the skirt front, then adds each chevron to
        ' the bottom of the one before it. Two items are appended per chevron: pin, then stitch
        ' pivoting at the point.
        AppendListItem("With RIGHT sides together, pin Chevron 1 to the bottom edge of the skirt front matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Chevron 2 to the bottom edge of Chevron 1 matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Chevron 3 to the bottom edge of Chevron 2 matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        ' Chevrons 1 to 3 are always listed. Any NumTiers other than 2 or 3 adds nothing here, so
        ' the list stops at Chevron 3, which agrees with the NumTiers + 2 title only when NumTiers
        ' is 1.
        Select Case udtStyle.NumTiers
            Case 2
                AppendListItem("With RIGHT sides together, pin Chevron 4 to the bottom edge of Chevron 3 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
            Case 3
                AppendListItem("With RIGHT sides together, pin Chevron 4 to the bottom edge of Chevron 3 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
                AppendListItem("With RIGHT sides together, pin Chevron 5 to the bottom edge of Chevron 4 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        End Select
        ' This closes the join list after any extra chevrons from the Select, so Chevrons 4 and 5,
        ' when present, keep numbering on from the Chevron 3 items.
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Chevrons", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The finishing list is the same for every tier count and refers to all the chevron seams
        ' together.
        AppendListItem("Apply desired seam finish to each seam.", sBodyText)
        AppendListItem("Press all chevron seams down.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A single fixed picture is used for every NumTiers value. Unlike SewTieredSkirt, the tier
        ' count is not part of the file name.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\ChevronSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the joining of the skirt front to the skirt back for the circle-style skirt named by
    ''' GetGSSkirtName. The seam steps are chosen first by garment type, then by closure settings
    ''' and ZipperType. The sideseam picture is chosen by gbSmallPatterns and named from the shared
    ''' fields sStyle and sClosure.
    ''' </summary>
    Friend Sub SewCircleSkirt(ByRef sBodyText As String)
        ' sStyle and sClosure are read first because both end up in the sideseam image file names
        ' at the end of this routine.
        sStyle = GetGSSkirtName()
        ' sClosure is assigned here in every call, so the non-small-pattern image name below never
        ' picks up a prefix left by another routine.
        sClosure = GetGSLowerClosureAbbr()
        giStepCounter += 1
        ' The title reuses sStyle. A skirt name N gives "Sew N Skirt", which keeps the title
        ' matched with the "N" part of the image file names.
        sStepTitle = "Sew " & sStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Only a stand-alone skirt looks at the upper and bottom closures. Every other garment
        ' type chooses the seam steps from LClosure alone.
        Select Case giGarmentType
            Case GarmentType.Skirt
                SetListCounter(True, sColSpan, sBodyText)
                ' Because of And, both must be 0 to take the plain route. For example, UClosure 0
                ' with BClosure 1 fails this test and goes to Else, where BClosure 1 selects the
                ' LEFT zipper seam.
                If udtStyle.UClosure = 0 And udtStyle.BClosure = 0 Then
                    AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the seams.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the seams.", sBodyText)
                Else
                    ' UClosure 2 or 6, or BClosure 1, leaves the LEFT seam as the zipper seam. The
                    ' basting steps are added only for ZipperType 0 or 1; other zipper types get
                    ' just the RIGHT seam.
                    If udtStyle.UClosure = 2 Or udtStyle.UClosure = 6 Or udtStyle.BClosure = 1 Then
                        ' The Select has no Case Else. A ZipperType other than 0 or 1 appends
                        ' nothing here, and the flow then goes on to the RIGHT seam item after End
                        ' Select.
                        Select Case udtSetting.ZipperType
                            Case 0, 1
                                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the LEFT seam from the hem to the zipper marking.", sBodyText)
                                AppendListItem("Baste the LEFT seam from the zipper marking to the waistline.", sBodyText)
                                AppendListItem("Press the seam open.", sBodyText)
                                AppendListItem("Apply desired seam finish to each side of the seam separately.", sBodyText)
                        End Select
                        ' This RIGHT seam item follows the zipper Select, so for ZipperType 0 or 1
                        ' it comes after the four LEFT seam items. For any other type it is the
                        ' only item in the list.
                        AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the RIGHT seam.", sBodyText)
                    Else
                        ' This branch handles a stand-alone skirt where some upper or bottom
                        ' closure is set but not UClosure 2 or 6 or BClosure 1. For example,
                        ' UClosure 3 with BClosure 0 lands here and gets only the LEFT seam steps.
                        AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the LEFT seam.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the seams.", sBodyText)
                    End If
                End If
                ' The Skirt case opens and closes its own list inside the Case. Case Else does the
                ' same, so exactly one list is written whichever garment type applies.
                CreateNumberedList(sBodyText)
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                ' LClosure 0 joins both seams, and 3 or 4 joins the LEFT seam with the seam
                ' pressed open. Any other value, such as 6, goes to the zipper Select below.
                Select Case udtStyle.LClosure
                    Case 0
                        AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the seams.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the seams.", sBodyText)
                    ' Values 3 and 4 share one three-item sequence. Unlike value 0, the seam is
                    ' pressed open rather than just pressed.
                    Case 3, 4
                        AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the LEFT seam.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the seam open.", sBodyText)
                    Case Else
                        ' ZipperType 0 and 1 baste the LEFT seam only above the zipper marking.
                        ' Type 3 bastes its full length from hem to waist. Any other type stitches
                        ' only the RIGHT seam.
                        Select Case udtSetting.ZipperType
                            Case 0, 1
                                ' In this branch the RIGHT seam is finished before the LEFT zipper
                                ' seam. This is the reverse of the stand-alone skirt path above,
                                ' where the LEFT seam items come first.
                                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the RIGHT seam.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the seam.", sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the LEFT seam from the hem to the zipper marking.", sBodyText)
                                AppendListItem("Baste the LEFT seam from the zipper marking to the waistline.", sBodyText)
                                AppendListItem("Press the seam open.", sBodyText)
                                AppendListItem("Apply desired seam finish to each side of the seam separately.", sBodyText)
                            Case 3
                                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the RIGHT seam.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the seam.", sBodyText)
                                ' Type 3 bastes the whole LEFT seam, so, unlike types 0 and 1, no
                                ' zipper marking is mentioned and no separate seam finish item
                                ' follows the basting.
                                AppendListItem("Baste the LEFT seam from the hemline to the waistline.", sBodyText)
                                AppendListItem("Press the seam open.", sBodyText)
                            Case Else
                                AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the RIGHT seam.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                ' Other zipper types describe only the RIGHT seam, as the
                                ' stand-alone skirt path does for types other than 0 and 1.
                                AppendListItem("Press the seam open.", sBodyText)
                        End Select
                End Select
                CreateNumberedList(sBodyText)
        End Select

        ' Small patterns show both the placket and the zipper version side by side under fixed
        ' captions. Other patterns show a single image whose name starts with the closure
        ' abbreviation, as in sClosure & sStyle & "Sideseams.png".
        If gbSmallPatterns Then
            ' The SP file is paired with the "Placket" caption and the ZIP file with "Zipper". The
            ' order of the two paths must match the order of the two captions in the call below.
            sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\SP" & sStyle & "Sideseams.png"
            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\ZIP" & sStyle & "Sideseams.png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
        Else
            ' For sClosure X and sStyle Y the path ends in
            ' SEAMS\LOWER\SKIRTS\SIDE\XYSideseams.png. Both strings are joined with no separator,
            ' so the file name depends on their exact spelling.
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & sStyle & "Sideseams.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub
    ''' <summary>
    ''' The drape is stitched before the skirt is joined to the bodice. Two images follow, separated
    ''' by a divider.
    ''' </summary>
    Friend Sub SewDropDrapedSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed and does not use the LStyle text.
        sStepTitle = "Sew Draped Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew the Side Drape", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The side drape items refer to colour marks, green and red, that are expected to appear
        ' in the pictures placed after the lists. Keeping those words means keeping the same
        ' pictures.
        AppendListItem("With RIGHT sides together, pin the skirt front to the LEFT skirt back at the sideseam matching the rectangle markings and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
        AppendListItem("With RIGHT sides together, match the front and back side drape sections at the circle markings and stitch from the circle marking to the hem (shown in green).", sBodyText)
        AppendListItem("Stitch the front and back side drape along the top seamline for the side drape between the rectangle and circle marking symbols (shown in red).", sBodyText)
        AppendListItem("Clip through both seam allowances to the stitching at the rectangle marking.", sBodyText)
        AppendListItem("Apply desired seam finish to the seam allowances.", sBodyText)
        ' The drape list is closed before the bodice label, so the bodice steps are numbered as
        ' their own list.
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Skirt to Bodice", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Open out the front and back sections just stitched.", sBodyText)
        ' This item tells the reader to keep the side drape clear while pinning. The two stitching
        ' items that follow then split the seam at the rectangle marking, with red for the front
        ' and left back and green for the right back.
        AppendListItem("With RIGHT sides together, pin the front skirt to the front bodice, the left skirt back to the left bodice back, and the right skirt back to the right bodice back matching the marking symbols and center front markings.  Be careful not to catch the side drape when pinning. ", sBodyText)
        AppendListItem("Stitch the front and left back to the bodice (shown in red) from the center back to the rectangle marking where the side drape is attached.", sBodyText)
        AppendListItem("Stitch the right back to the back bodice (shown in green) between the rectangle marking and the center back.", sBodyText)
        AppendListItem("Apply any desired seam finish and press seam.", sBodyText)
        AppendListItem("Turn the skirt right side out and pull the side drape out.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two pictures are placed only after both lists are closed. DrapedSkirt1 comes first,
        ' and the divider below separates it from DrapedSkirt2.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\DrapedSkirt1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' This divider sits between two single images so they stay apart. SewYokedDrapedSkirt
        ' places the same two files in the same order and with the same divider.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SKIRTS\DrapedSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The hem facing is made first, then the zipper seam, the remaining panels and finally the
    ''' facing is attached.
    ''' </summary>
    Friend Sub SewEightPanelSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title uses the LStyle text, as SewAsymmetricalSkirt does, rather than a fixed
        ' string.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The hem facing list is written first and is independent of ZipperType. Its sideseam step
        ' joins facing panels only, not the skirt.
        InsertStepLabel("Make the Hem Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of skirt facing, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing panels together at the sideseams.", sBodyText)
        AppendListItem("Finish the raw upper edges as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' ZipperType 0 and 1 add the zipper seam steps and zipper images. On small patterns they
        ' also add a placket step and a third, captioned image. Every other zipper type shows only
        ' the panel image.
        Select Case udtSetting.ZipperType
            Case 0, 1
                ' On small patterns the placket label and list come before the zipper seam label.
                ' Both are written inside the ZipperType 0 or 1 case, so other zipper types get
                ' neither.
                If gbSmallPatterns Then
                    InsertStepLabel("Side Placket", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch along one seamline from the hem to the marking and back stitch at the marking", sBodyText)
                    AppendListItem("Apply desired seam finish and press the seam open.  Seam finish must allow the seam to be pressed open.", sBodyText)
                    CreateNumberedList(sBodyText)
                End If

                ' Only zipper types 0 and 1 reach this label, whether or not gbSmallPatterns is
                ' set.
                InsertStepLabel("Sew the Zipper Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' Each SetUnitTextPositions call passes the same distance in two units. The pairs
                ' here match inches to rounded centimetres: 1/2 in is about 1.27 cm, written as
                ' 1.25, and 1/4 in is about 0.64 cm, written as 0.6.
                AppendListItem("Mark the location for the zipper on one panel side seam.  The zipper length must extend just past the fullest part of the lower body typically the hip depth. Place the top stop of the zipper " & SetUnitTextPositions("1/2", "1.25") & " below the waist seam if applying a waistine facing.  Place the top stop of the zipper " & SetUnitTextPositions("1/4", "0.6") & " below the waist seam for all other waistline finishes.  Shorten the zipper, if necessary.", sBodyText)
                ' The zipper seam joins just two panels here. The remaining panels are joined
                ' later in the "Make the Skirt" list, after the divider.
                AppendListItem("With RIGHT sides together, stitch two panels together along the sideseam to the zipper marking.", sBodyText)
                AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Press the seam open.", sBodyText)
                AppendListItem("Apply desired seam finish to each side of the seam separately.", sBodyText)
                CreateNumberedList(sBodyText)
                ' This image choice repeats the gbSmallPatterns test made before the placket list,
                ' so the placket picture appears only when the placket steps were written.
                If gbSmallPatterns Then
                    sImageName1 = udtImagePath.GuideSheets & "SKIRTS\MakeEightPanel.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\SPEightPanel.png"
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\ZIPEightPanel.png"
                    ' The empty first caption leaves the panel picture unlabelled, while "Placket"
                    ' and "Zipper" label the SP and ZIP sideseam files in the second and third
                    ' slots.
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "Placket", "Zipper")
                Else
                    sImageName1 = udtImagePath.GuideSheets & "SKIRTS\MakeEightPanel.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\ZIPEightPanel.png"
                    ' Without small patterns, the panel picture and the ZIP sideseam picture are
                    ' placed side by side with empty captions, and no placket picture is used.
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End If
            Case Else
                ' Zipper types other than 0 and 1 show only the panel picture, matching the
                ' absence of any zipper list for those types.
                sImageName = udtImagePath.GuideSheets & "SKIRTS\MakeEightPanel.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
        ' This divider separates the panel and zipper images from the skirt assembly steps that
        ' follow.
        InsertImageDivider()

        ' The assembly list comes after the divider for every zipper type, so it always follows
        ' whichever panel images were placed.
        InsertStepLabel("Make the Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch two panels along the one seam matching markings.", sBodyText)
        AppendListItem("Stitch from the hemline to the waistline.", sBodyText)
        AppendListItem("Repeat for the remaining panels.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams flat.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The facing is attached only after all panels are joined, because the first item stitches
        ' it to the finished skirt hem at the seams.
        InsertStepLabel("Attach Facing to Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the hem facing to the skirt hem matching marking symbols, seams and raw edges.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
        AppendListItem("Clip into each corner where the seams meet.", sBodyText)
        AppendListItem("Turn the facing to the inside pulling the points out.", sBodyText)
        AppendListItem("Press the facing and topstitch if desired.", sBodyText)
        AppendListItem("Tack the facing to the skirt at each seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This final picture follows the facing list and is the same for every zipper type.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\EightPanelSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' One list and one image, both chosen by SkirtFlounce.
    ''' </summary>
    Friend Sub SewFlouncedSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title says "Attach Flounces" rather than "Sew ... Skirt", because this step adds
        ' flounces to a skirt sewn in another step.
        sStepTitle = "Attach Flounces"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The single list is opened before the branch. Each Case only appends items and sets
        ' sImageName, and the close after End Select ends the list for all of them.
        SetListCounter(True, sColSpan, sBodyText)
        ' Singular and plural spellings, such as "Pleated" and "Pleats", are both accepted, so any
        ' value from either list lands on the same steps and picture.
        Select Case udtStyleText.SkirtFlounce
            Case "Flounce", "Circle", "Flounces", "Circular", "Handkerchief"
                ' Handkerchief adds its joining steps first and then falls through to the hem and
                ' attach steps it shares with the circular flounces.
                Select Case udtStyleText.SkirtFlounce
                    Case "Handkerchief"
                        AppendListItem("With RIGHT sides together, stitch two flounce sections together along the short seams.", sBodyText)
                        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                        sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceHandkerchief.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceCircular.png"
                End Select
                ' These five items run for every value in the outer Case list, after any
                ' handkerchief joining items. A handkerchief flounce therefore gets seven items
                ' and the circular values get five.
                AppendListItem("Finish the flounce hem.  The flounce can be lined, if desired.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing DOWN toward the hem.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the flounces down toward the hem.", sBodyText)
            ' "Gathered" and "Ruffles" give the ten-item ruffle sequence. The ease stitches are
            ' basted before pinning, so the pull-up item can gather to the skirt length.
            Case "Gathered", "Ruffles"
                AppendListItem("With RIGHT sides together, stitch two flounce sections together along the short sides.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("To hem the flounce, with WRONG sides together, fold the flounce in half lengthwise matching the raw edges and press.", sBodyText)
                ' The ease stitch item uses the same 1/8 in and 0.3 cm pair as the other gathering
                ' steps in this module.
                AppendListItem("Baste two rows of ease stitches through both thicknesses along the front and back top seamline breaking the stitches at each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing DOWN toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                AppendListItem("Stitch the flounce around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the flounces down toward the hem.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceRuffle.png"
            ' The pleated sequence hems the flounce before folding the pleats. The pleats are then
            ' basted along the raw edge so they hold while the flounce is stitched on.
            Case "Pleated", "Pleats"
                AppendListItem("With RIGHT sides together, pin the flounce front to the flounce back at the sideseams and stitch.  Each sideseam will be the center of one pleat.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("Finish the flounce hem as desired.", sBodyText)
                AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
                AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing DOWN toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the flounces down toward the hem.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlouncePleated.png"
            ' The petal flounce is stitched and turned right side out before it is attached, so it
            ' has no separate hem item.
            Case "Petal", "Petals"
                AppendListItem("With RIGHT sides together, pin the two flounce sections together and stitch around the curved edge leaving the long marked edge open.", sBodyText)
                AppendListItem("Trim the seam allowances and clip curves.", sBodyText)
                AppendListItem("Turn the flounce right side out and press.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing DOWN toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Match the rectangle marking symbols to the sideseams and the diamond marking symbols to center front.  The petal flounce will overlap at center front.", sBodyText)
                AppendListItem("Stitch the flounce around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the flounces down toward the hem.", sBodyText)
                ' A SkirtFlounce value that matches none of the Case lists appends nothing and
                ' does not assign sImageName. The list is then closed empty, and the picture below
                ' uses whatever path the field last held.
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlouncePetal.png"
        End Select
        ' The list is closed before the image is placed. sImageName is set inside the branch that
        ' wrote the steps, so the picture follows the chosen flounce type.
        CreateNumberedList(sBodyText)
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The panel is pleated first, then inserted according to InsetPleats.
    ''' </summary>
    Friend Sub SewInsetHemSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title uses the LStyle text. The step name does not depend on InsetPleats, although
        ' the later lists do.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Panel", sBodyText)
        ' The note is appended after the label and before the list opens, so it reads as an aside
        ' rather than as a numbered step.
        InsertNote("Panel can be gathered instead of pleated, if desired.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The pleat preparation items are written for every InsetPleats value, before the Select
        ' decides how the panel is inserted.
        AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
        AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Only "Side Panel" and "Back Panel" add insertion steps and an image. Any other value
        ' leaves just the pleat preparation list above.
        Select Case udtStyleText.InsetPleats
            Case "Side Panel"
                InsertStepLabel("Insert Panel", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' The reinforcement stitches use the 1 in and 2.5 cm pair. The clip that follows
                ' stops at those stitches, so the clipped edge can be spread to pivot the panel.
                AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the inside points of the skirt front and back.", sBodyText)
                AppendListItem("Clip just to the stitching at the point.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the inset panel across the bottom of the skirt front and back sideseam.", sBodyText)
                AppendListItem("Spread the clipped sections apart and pivot the panel to pin the short side of the panel to the skirt as shown.", sBodyText)
                AppendListItem("Stitch the inset panel to the skirt front and back pivoting at the corners.", sBodyText)
                AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
                AppendListItem("Press the seam allowances toward the skirt.", sBodyText)
                CreateNumberedList(sBodyText)
                ' The side panel picture is placed inside its Case, right after its list closes,
                ' so no other InsetPleats value shows it.
                sImageName = udtImagePath.GuideSheets & "SKIRTS\InsetHemSideSkirt.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Back Panel"
                ' The back panel path writes two separate lists, front then back, each opened and
                ' closed under its own label.
                InsertStepLabel("Sew Front", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the side front along the gore seam matching the marking symbols.", sBodyText)
                AppendListItem("Stitch along the seam line from the hem to the top of the gore seam.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the gore seam flat.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Sew Back", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the inset panel to the bottom of the skirt back.", sBodyText)
                AppendListItem("Trim the seam allowances and apply desired seam finish.", sBodyText)
                AppendListItem("Press the seam allowances toward the skirt.", sBodyText)
                CreateNumberedList(sBodyText)
                ' The back panel picture is also placed inside its Case, after both of its lists.
                sImageName = udtImagePath.GuideSheets & "SKIRTS\InsetHemBackSkirt.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub
    ''' <summary>
    ''' One list; the image is chosen by garment type.
    ''' </summary>
    Friend Sub SewFrontInsetPanel(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed, and the single list below is the same for every garment type.
        sStepTitle = "Sew Inset Panel"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the inset panel to the front.", sBodyText)
        AppendListItem("Clip the curves and finish the seams as desired.", sBodyText)
        ' The list is closed before the garment-type Select, so the step text does not change with
        ' the garment.
        CreateNumberedList(sBodyText)

        ' Shorts use the pants image and tunics use the skirt image.
        Select Case giGarmentType
            Case GarmentType.Shorts
                sImageName = udtImagePath.GuideSheets & "PANTS\InsetPanelPants.png"
            Case GarmentType.Tunic
                sImageName = udtImagePath.GuideSheets & "SKIRTS\InsetPanelSkirt.png"
        End Select
        ' Only Shorts and Tunic assign a path in the Select above. For any other garment type this
        ' call places whatever path sImageName last held.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The sideseam is stitched first, then the pleats, then the placket seam with snaps.
    ''' </summary>
    Friend Sub SewKnifePleatsSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title uses the LStyle text, as SewPaperBagSkirt and SewSarongSkirt do.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch Sideseam", sBodyText)
        ' The note comes before the first list and refers to the RIGHT seam. The note before the
        ' placket list refers to the LEFT seam.
        InsertNote("The RIGHT seam is the center of one pleat and contains the placket opening.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The RIGHT sideseam is sewn full length, from hem to waistline, before the pleats. The
        ' placket opening is left for the third list.
        AppendListItem("With RIGHT sides together, pin the two skirt sections together and stitch along the RIGHT sideseam line from the hem to the waistline.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the seam flat.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Pleats", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Each pleat is stitched from the waistline down to the circle marking, and the fabric
        ' above the marking is trimmed. The order of these four items follows the stitching order.
        AppendListItem("To create each pleat, with RIGHT sides together, fold the pleat along the center red line matching the two outside lines and the circle markings.", sBodyText)
        AppendListItem("Stitch from the waistline down to the circle marking.", sBodyText)
        AppendListItem("Trim the pleat above the circle marking and apply any desired seam finish.", sBodyText)
        AppendListItem("Press the seam.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Placket Opening Seam", sBodyText)
        InsertNote("The LEFT seam is the center of one pleat and contains the placket opening.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The LEFT seam stops at the rectangle marking so that the space above stays open as the
        ' placket. The snap item then closes that opening.
        AppendListItem("Stitch along the LEFT seam line from the hem to the rectangle marking.", sBodyText)
        AppendListItem("Press the seam open and apply desired seam to each raw edge separately.", sBodyText)
        AppendListItem("Attach snaps as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        ' One picture covers all three lists and is placed after the last list closes.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\KnifePleatSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Three lists followed by two images, with a divider between the images.
    ''' </summary>
    Friend Sub SewPaperBagSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title uses the LStyle text for this skirt as well.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch Side Front Pocket", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the lower side front to the upper side front matching the triangle marking symbols and stitch.", sBodyText)
        ' The lower side front is folded up along the foldline to form the pocket bag. It must be
        ' stitched to the upper side front first, which the item before this one does.
        AppendListItem("Open out the upper and lower side fronts and with the upper side front on top and the RIGHT side up, fold the lower side front up along the marked foldline matching the rectangle and circle marking symbols to create the pocket bag.", sBodyText)
        AppendListItem("Press along the foldline and baste along the side to hold in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Center and Side Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the side fronts to the front along the long unmarked seams and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the side back to the back and stitch.", sBodyText)
        ' The front and back are joined at the sideseams only after each has its side pieces
        ' attached, as the first two items in this list do.
        AppendListItem("With RIGHT sides together, pin the front and back together at the sideseams matching the rectangle marking symbols and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the top raw edge of the waistline facing as desired.", sBodyText)
        AppendListItem("With WRONG sides together, fold the casing down to the inside of the skirt and press.", sBodyText)
        AppendListItem("Topstitch or tack the facing in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch around the waist tab leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams and turn right side out.", sBodyText)
        ' The waist tab is turned right side out in the item before this one, before it is pinned
        ' across the side seams. Buttonholes then go on its front side.
        AppendListItem("Pin the waist tab to the side front and side back seams bunching the fabric in between.", sBodyText)
        AppendListItem("Stitch buttonholes in the front side of the tab and attach buttons.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Two pictures follow the three lists, with PaperBagSkirt1 first and a divider before
        ' PaperBagSkirt2.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\PaperBagSkirt1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SKIRTS\PaperBagSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes one fixed list for joining numbered front sections into the skirt front, then repeats
    ''' it for the back, followed by one picture. Nothing in this routine depends on style or
    ''' setting values.
    ''' </summary>
    Friend Sub SewPuzzleSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Puzzle Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch front section 1 to section 2 matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch front section 3 to section 4 matching the marking symbols.", sBodyText)
        ' Here "1/2" and "3/4" name pairs of joined sections, not fractions. They are plain text
        ' and are not passed to SetUnitTextPositions.
        AppendListItem("With RIGHT sides together, stitch front sections 1/2 to sections 3/4 matching the marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch front section 5 to sections 1/2/3/4 matching the marking symbols.", sBodyText)
        ' Only after sections 1 to 5 are joined into one piece is it stitched to the skirt front.
        ' Reordering these items would describe joining pieces that do not exist yet.
        AppendListItem("With RIGHT sides together, stitch sections 1-5 to the skirt front.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SKIRTS\PuzzleSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The tie is made first so it can be caught in the LEFT sideseam. The lining is joined after
    ''' that.
    ''' </summary>
    Friend Sub SewSarongSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title comes from the LStyle text, as in the other routines that name the skirt by
        ' style.
        sStepTitle = "Sew " & udtStyleText.LStyle & " Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sarong Tie", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the tie sections together.", sBodyText)
        AppendListItem("Stitch around the tie leaving the short end open.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the right side out and press", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Sideseams and Tie End", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The tie end is pinned to the left front before the LEFT sideseam is stitched, so the
        ' next item's "all thicknesses" seam catches the tie.
        AppendListItem("With RIGHT sides together, pin the tie end to the sideseam of the left skirt front matching the circle marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the left skirt front to the skirt back LEFT sideseam matching marking symbols and stitch though all thicknesses.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the right skirt front to the skirt back RIGHT sideseam matching marking symbols and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Skirt Lining", sBodyText)
        InsertNote("The sarong skirt can be clean finished or overlocked instead of lined, as desired.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The lining list repeats the sideseam joins for the lining pieces without the tie, and
        ' does the RIGHT seam before the LEFT.
        AppendListItem("With RIGHT sides together, pin the right skirt front to the skirt back RIGHT sideseam matching marking symbols and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the left skirt front to the skirt back LEFT sideseam matching marking symbols and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The finishing list joins lining and skirt along all edges, leaving an opening at the
        ' bottom of the back. The skirt is turned through it, and it is then stitched closed.
        AppendListItem("With RIGHT sides together, pin the lining to the skirt matching the raw edges and seams.", sBodyText)
        AppendListItem("Stitch around the lining along the seam line leaving an opening at the bottom of the skirt back.", sBodyText)
        AppendListItem("Trim the seam allowances.", sBodyText)
        AppendListItem("Turn the skirt right side out and press.", sBodyText)
        AppendListItem("Stitch the opening.", sBodyText)
        AppendListItem("Toptstitch around the skirt, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Two pictures follow, SarongSkirt1 and then SarongSkirt2, split by a divider as in the
        ' other two-picture routines.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\SarongSkirt1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SKIRTS\SarongSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The RIGHT seam is gathered to length. The LEFT seam is closed or left open for a zipper,
    ''' depending on LWaist.
    ''' </summary>
    Friend Sub SewShirredSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed and does not depend on LWaist, even though the list ending does.
        sStepTitle = "Sew Shirred Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Only the RIGHT seamlines get ease stitches. The LEFT seam is pinned later without
        ' gathering and finished according to LWaist.
        AppendListItem("Baste two rows of ease stitches along the front and back RIGHT seamlines.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the RIGHT front sideseam to the RIGHT back sideseam.", sBodyText)
        ' The RIGHT side is gathered until it matches or is shorter than the ungathered LEFT side,
        ' so the gathering must come before the LEFT seam is closed.
        AppendListItem("Pull up on the basting stitches on both the front and back to gather the fabric until RIGHT sideseam is the same length or shorter than the LEFT sideseam (as desired).", sBodyText)
        AppendListItem("Stitch to secure the seamline.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam flat.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the LEFT front sideseam to the LEFT back sideseam.", sBodyText)
        ' LWaist 2 adds the zipper opening and the hem finish. Every other waist stitches the LEFT
        ' seam right up to the waistline.
        Select Case udtStyle.LWaist
            Case 2
                AppendListItem("Stitch from the skirt hem to the zipper marking and back stitch.", sBodyText)
                AppendListItem("Baste from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Press the seam open and apply desired seam finish on each side separately.", sBodyText)
                AppendListItem("Insert the zipper.", sBodyText)
                ' The hem finishing item is added only in the LWaist 2 branch. The other branch
                ' ends with the LEFT seam stitched to the waistline.
                AppendListItem("Finish the skirt hem as desired.", sBodyText)
            Case Else
                AppendListItem("Stitch from the skirt hem to the waistline back stitch.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' One picture is used whatever the LWaist value.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\ShirredSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Two notes come before the steps, and a knit elastic waistband image is placed after the
    ''' skirt image.
    ''' </summary>
    Friend Sub SewSlashWaistSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Slash Waist Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Both notes are appended before the list opens, so they come after the title and before
        ' step 1.
        InsertNote("The skirt will hang differently depending upon the waistline opening selected.", sBodyText)
        InsertNote("The waistline opening has been marked to fit over the hips.  Elastic is required in the waistband.", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the raw outside edges as desired.", sBodyText)
        ' The reader chooses one of two marked slash lines. The first note explains that this
        ' choice changes how the skirt hangs.
        AppendListItem("Choose one of the two marked slash lines and cut along the marked line to create the waistline opening.", sBodyText)
        AppendListItem("Stitch the short ends of the waistband together to form a tube.", sBodyText)
        AppendListItem("With WRONG sides together, fold the waistband in half lengthwise and press.", sBodyText)
        ' The elastic opening is left in this seam on purpose. The next item threads the elastic
        ' through it before the last item finishes the waistband.
        AppendListItem("With RIGHT sides together, pin both edges of the waistband along the slash opening and stitch leaving an opening for inserting elastic.", sBodyText)
        AppendListItem("Insert elastic through the opening, adjust to fit, and secure the two ends together.", sBodyText)
        AppendListItem("Finish sewing the waistband to the waistline.", sBodyText)
        AppendListItem("Finish the seam as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SKIRTS\SlashWaistSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        ' The second picture comes from the WAISTLINES folder rather than SKIRTS, since it shows
        ' the waistband. It is placed after its own divider.
        sImageName = udtImagePath.GuideSheets & "WAISTLINES\KnitElasticWaistband.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The GetGSLowerSideClosureAbbr value goes into the name of the sideseam image used when
    ''' LClosure is 6.
    ''' </summary>
    Friend Sub SewSlinkySkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Slinky Skirt"
        ' sClosure is assigned before the lists, although only the LClosure 6 image path below
        ' reads it. Assigning it here keeps a prefix from another routine out of that path.
        sClosure = GetGSLowerSideClosureAbbr()

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' LClosure 6 puts the zipper in the LEFT sideseam after stitching both centre seams. Every
        ' other value puts the zipper in the centre back seam.
        Select Case udtStyle.LClosure
            Case 6
                AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam.", sBodyText)
                AppendListItem("Clip through both seam allowances to the stitching, as shown.", sBodyText)
                AppendListItem("Apply desired seam finish to the seam allowances and press.", sBodyText)
                ' In this branch the RIGHT sideseam is sewn full length. Only the LEFT sideseam
                ' items depend on the zipper test below.
                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT skirt sideseam from hemline to waistline.", sBodyText)
                ' Zipper steps are added only when ZipperType is not 2 and there is no waist seam.
                ' The image choice at 673 tests the opposite condition, so the pictures show the
                ' same seams as the text.
                If udtSetting.ZipperType <> 2 And gbGSWaistSeam = False Then
                    AppendListItem("With RIGHT sides together, stitch the LEFT sideseam from the hemline to the zipper marking and back stitch.", sBodyText)
                    AppendListItem("Baste the LEFT sideseam from the zipper marking to the waistline.", sBodyText)
                    AppendListItem("Clip through both seam allowances to the stitching, as shown.", sBodyText)
                    AppendListItem("Press the seam open and finish the raw edges separately.", sBodyText)
                End If
            Case Else
                AppendListItem("With RIGHT sides together, stitch the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
                AppendListItem("Clip through both seam allowances to the stitching, as shown.", sBodyText)
                AppendListItem("Apply desired seam finish to the seam allowances and press.", sBodyText)
                ' The Case Else branch has the same zipper test as the LClosure 6 branch, but the
                ' zipper items go in the centre back seam instead of the LEFT sideseam.
                If udtSetting.ZipperType <> 2 And gbGSWaistSeam = False Then
                    AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and back stitch.", sBodyText)
                    AppendListItem("Baste the center back seam from the zipper marking to the waistline.", sBodyText)
                    AppendListItem("Clip through both seam allowances to the stitching, as shown.", sBodyText)
                    AppendListItem("Press the seam open and finish the raw edges separately.", sBodyText)
                End If
        End Select
        CreateNumberedList(sBodyText)

        ' The picture Select tests LClosure with the same values as the list Select above, so
        ' value 6 pairs side seam zipper text with the centre seams picture and its own sideseam
        ' picture.
        Select Case udtStyle.LClosure
            Case 6
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\SlinkyCenterSeams.png"
                ' For a prefix X the sideseam file is XSlinkySideseams.png in the SIDE folder.
                ' Here X comes from GetGSLowerSideClosureAbbr, not from GetGSLowerClosureAbbr.
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & "SlinkySideseams.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
            Case Else
                ' The centre front picture is set before the zipper test, so it appears in both
                ' the two-image and the three-image layouts.
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\NCSlinkyCFSeam.png"
                ' This is the complement of the test at 646 and 657. When it holds, no zipper is
                ' described and only the plain sideseam image is shown next to the centre-front
                ' one.
                If udtSetting.ZipperType = 2 Or gbGSWaistSeam Then
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\NCSlinkySideseams.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                Else
                    ' ZipperType 3 takes the SEP image. Every other zipper type that reaches here
                    ' uses the ZIP image.
                    Select Case udtSetting.ZipperType
                        Case 3
                            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\SEPSlinkyCBSeam.png"
                        Case Else
                            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\ZIPSlinkyCBSeam.png"
                    End Select
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\NCSlinkySideseams.png"
                    ' The three slots go in order: centre front seam, centre back seam with
                    ' zipper, then the plain sideseam. All captions are empty.
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "", "", "")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The tier count drives the title, the finishing steps, the number of tiers joined and the
    ''' image name.
    ''' </summary>
    Friend Sub SewTieredSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title uses the text form udtStyleText.NumTiers, while the steps and the image name
        ' below use the numeric udtStyle.NumTiers. Both must describe the same tier count.
        sStepTitle = "Sew " & udtStyleText.NumTiers & " Skirt"
        ' sClosure is refreshed here from GetGSLowerClosureAbbr. The image names later in this
        ' routine are built without it.
        sClosure = GetGSLowerClosureAbbr()

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Stitch Tier Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' LClosure 6 joins only the RIGHT sideseams and adds a centre back seam item for Tier 1.
        ' Every other closure joins both sideseams and writes no centre back item.
        Select Case udtStyle.LClosure
            Case 6
                AppendListItem("With RIGHT sides together, stitch the skirt front yoke to the skirt back yoke along the RIGHT sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the Tier 1 skirt front together along the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the Tier 1 skirt front to the Tier 1 skirt back along the RIGHT sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the Tier 1 skirt backs together along the center back seam.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the skirt front yoke to the skirt back yoke along the sideseams.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the Tier 1 skirt front together along the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the Tier 1 skirt front to the Tier 1 skirt back along the sideseams.", sBodyText)
        End Select

        ' These two items follow the tier seams for every closure, so the seam finish covers
        ' whichever seams the Select appended.
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the seams flat.", sBodyText)

        ' The ease stitch item is placed after the seams are pressed, so the rows run across the
        ' joined tier sections.
        AppendListItem("Baste two rows of ease stitches along the top seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        ' Tier 2 is repeated for every tier count. The If blocks below add Tiers 3 to 5 by
        ' NumTiers.
        AppendListItem("Repeat for Tier 2 sections.", sBodyText)
        ' The tier that gets the clean-finished bottom edge is NumTiers + 2. For example, 1 gives
        ' Tier 3, 2 gives Tier 4 and 3 gives Tier 5. These If blocks and the Select at 737 must
        ' stay in step.
        If udtStyle.NumTiers = 1 Then
            AppendListItem("Repeat for Tier 3 sections.", sBodyText)
            AppendListItem("Clean finish the bottom edge of Tier 3.", sBodyText)
        End If
        ' The three If blocks test different values, so at most one of them appends its items. A
        ' NumTiers outside 1 to 3 adds none, and no clean-finish item is written.
        If udtStyle.NumTiers = 2 Then
            AppendListItem("Repeat for Tier 3 and Tier 4 sections.", sBodyText)
            AppendListItem("Clean finish the bottom edge of Tier 4.", sBodyText)
        End If
        If udtStyle.NumTiers = 3 Then
            AppendListItem("Repeat for Tier 3, Tier 4, and Tier 5 sections.", sBodyText)
            AppendListItem("Clean finish the bottom edge of Tier 5.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Tiers to Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Tiers 1 to 3 are joined for every tier count, each with a pin item and a gather item,
        ' before the Select adds higher tiers.
        AppendListItem("With RIGHT sides together, pin Tier 1 to the bottom edge of the skirt front and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Tier 2 to the bottom edge of Tier 1 and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin Tier 3 to the bottom edge of Tier 2 and back matching centers and sideseams.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        ' Tiers 1 to 3 are always joined above. Value 2 adds Tier 4, and value 3 adds Tiers 4 and
        ' 5.
        Select Case udtStyle.NumTiers
            Case 2
                AppendListItem("With RIGHT sides together, pin Tier 4 to the bottom edge of Tier 3 and back matching centers and sideseams.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
            Case 3
                AppendListItem("With RIGHT sides together, pin Tier 4 to the bottom edge of Tier 3 and back matching centers and sideseams.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
                AppendListItem("With RIGHT sides together, pin Tier 5 to the bottom edge of Tier 4 and back matching centers and sideseams.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline, pin and stitch.", sBodyText)
        End Select

        ' The join list is closed after the optional Tier 4 and 5 items, so they keep numbering on
        ' from the Tier 3 items.
        CreateNumberedList(sBodyText)
        ' The numeric tier count is part of the file name. For example, NumTiers 2 gives
        ' "TieredSkirt2.png", so each supported count needs its own image file.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\TieredSkirt" & udtStyle.NumTiers & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        ' The front picture is fixed. Only the second slot, captioned "Back", changes with
        ' LClosure in the Select below.
        sImageName1 = udtImagePath.GuideSheets & "SKIRTS\TieredSkirtFront.png"
        ' LClosure 6 and 0 both show the front image in the "Back" slot. Every other closure shows
        ' TieredSkirtBack.png.
        Select Case udtStyle.LClosure
            Case 6
                sImageName2 = udtImagePath.GuideSheets & "SKIRTS\TieredSkirtFront.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Case 0
                sImageName2 = udtImagePath.GuideSheets & "SKIRTS\TieredSkirtFront.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            Case Else
                sImageName2 = udtImagePath.GuideSheets & "SKIRTS\TieredSkirtBack.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End Select
    End Sub
    ''' <summary>
    ''' This mirrors SewFlouncedSkirt but is chosen by TrimType.
    ''' </summary>
    Friend Sub SewTrims(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed. Which steps follow depends on TrimType, with SkirtFlounce consulted
        ' only inside the "Flounces" case.
        sStepTitle = "Attach Trim"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The branch is picked by TrimType. Within "Flounces", SkirtFlounce only decides whether
        ' the handkerchief joining steps are added and which picture is used.
        Select Case udtStyleText.TrimType
            Case "Flounces"
                ' This inner Select has no Case Else. A SkirtFlounce value not listed here appends
                ' no joining items and leaves sImageName unchanged, but the shared flounce items
                ' below are still written.
                Select Case udtStyleText.SkirtFlounce
                    Case "Flounce", "Circle", "Flounces", "Circular"
                        sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceCircular.png"
                    Case "Handkerchief"
                        AppendListItem("With RIGHT sides together, stitch two flounce sections together along the short seams.", sBodyText)
                        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                        sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceHandkerchief.png"
                End Select
                ' These five shared items follow whichever inner case ran. A handkerchief flounce
                ' gets seven items and a circular one five, the same counts as SewFlouncedSkirt.
                AppendListItem("Finish the flounce hem as desired.  The flounce can be lined, if desired.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing toward the hem.", sBodyText)
                AppendListItem("Stitch the around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Press the flounce down toward the hem.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
            ' Here only "Ruffles" selects the gathered sequence. SewFlouncedSkirt also accepts
            ' "Gathered", but this Select is on TrimType and does not.
            Case "Ruffles"
                AppendListItem("With RIGHT sides together, pin two flounce sections together at the sideseams and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                AppendListItem("To hem the flounce, with WRONG sides together, fold the flounce in half lengthwise matching the raw edges and press.", sBodyText)
                AppendListItem("Baste two rows of ease stitches through both thicknesses along the front and back top seamline breaking the stitches at each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                AppendListItem("Stitch the flounce around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Press the flounce down toward the hem.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlounceRuffle.png"
            ' The pleat case matches only "Pleats", and the petal case only "Petals". The singular
            ' forms accepted by SewFlouncedSkirt do not match TrimType here.
            Case "Pleats"
                AppendListItem("With RIGHT sides together, pin the flounce front to the flounce back at the sideseams and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams.  Each sideseam will be the center of one pleat.", sBodyText)
                AppendListItem("Finish the flounce hem as desired.", sBodyText)
                AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
                AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Stitch the around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Press the flounce down toward the hem.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlouncePleated.png"
            Case "Petals"
                AppendListItem("With RIGHT sides together, pin the two flounce sections together and stitch around the curved edge leaving the long marked edge open.", sBodyText)
                AppendListItem("Trim the seam allowance and clip curves.", sBodyText)
                AppendListItem("Turn the flounce right side out and press.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce around the skirt along the top flounce mark with the raw edge of the flounce seam pointing toward the hem and matching the sideseams.", sBodyText)
                AppendListItem("Match the rectangle marking symbols to the sideseams and the diamond marking symbols to center front.  The petal flounce will overlap at center front.", sBodyText)
                AppendListItem("Stitch the flounce around the skirt along the flounce seam line.", sBodyText)
                AppendListItem("Press the flounce down toward the hem.", sBodyText)
                AppendListItem("Repeat for the remaining flounces.", sBodyText)
                sImageName = udtImagePath.GuideSheets & "SKIRTS\FlouncePetal.png"
        End Select
        ' The one list opened before the Select is closed here, after whichever TrimType case ran.
        ' A TrimType matching no case leaves it empty.
        CreateNumberedList(sBodyText)
        ' The picture is the path set by the chosen case. When no case assigned it, it is whatever
        ' sImageName last held.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Draped yokes go to their own routine. Every other yoke gets one list plus one or two images.
    ''' </summary>
    Friend Sub SewYokedSkirt(ByRef sBodyText As String)
        ' The draped yoke is handed off before giStepCounter is advanced. SewYokedDrapedSkirt
        ' advances the counter itself, so each path counts exactly one step.
        If udtStyleText.LYoke = "Draped" Then
            SewYokedDrapedSkirt(sBodyText)
        Else
            ' sClosure is read only on the non-draped path. The draped routine neither reads nor
            ' assigns it.
            sClosure = GetGSLowerClosureAbbr()
            giStepCounter += 1
            ' The title here is "Sew Yokes to Skirt". The draped path writes its own title, "Sew
            ' Yoked Skirt", in SewYokedDrapedSkirt.
            sStepTitle = "Sew Yokes to Skirt"

            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            ' Each Case opens and closes its own list, so exactly one list is written for any
            ' LYoke value other than "Draped". Case Else covers plain yokes with no shaping steps.
            Select Case udtStyleText.LYoke
                Case "Gored"
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt side front along the gore seam matching the marking symbols.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt back to the skirt side back along the gore seam matching the marking symbols.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt yokes to the skirt sections matching centers and sideseams.", sBodyText)
                    AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
                    AppendListItem("Press the seams.", sBodyText)
                    CreateNumberedList(sBodyText)
                Case "Gathered"
                    SetListCounter(True, sColSpan, sBodyText)
                    ' The ease stitches come first, so the pull-up item after the yokes are pinned
                    ' can gather the skirt to the yoke length.
                    AppendListItem("Baste two rows of ease stitches along front and back the top seamline breaking the stitches at each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the skirt front yoke to the skirt front matching centers and sideseams.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the skirt back yoke to the skirt back matching centers and sideseams.", sBodyText)
                    AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                    AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
                    AppendListItem("Press the seam.", sBodyText)
                    CreateNumberedList(sBodyText)
                Case "Pleated"
                    SetListCounter(True, sColSpan, sBodyText)
                    ' The pleats are pressed and basted before the yoke is stitched, matching the
                    ' pleat preparation used in SewFlouncedSkirt and SewInsetHemSkirt.
                    AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
                    AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt yoke to the skirt matching centers and sideseams.", sBodyText)
                    AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
                    AppendListItem("Press the seams.", sBodyText)
                    CreateNumberedList(sBodyText)
                Case Else
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt front yoke to the skirt front matching centers and sideseams.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the skirt back yoke to the skirt back matching centers and sideseams.", sBodyText)
                    AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
                    AppendListItem("Press the seams.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select
            ' The LYoke text goes straight into the file names. For example, "Gored" loads
            ' MakeYokeGored.png and YokedGored.png. Any other yoke value loads only
            ' Yoked<value>.png, so each new yoke name needs a matching file.
            Select Case udtStyleText.LYoke
                Case "Gathered", "Gored", "Pleated"
                    ' For LYoke "Pleated" the two paths end in MakeYokePleated.png and
                    ' YokedPleated.png. They are placed side by side without captions.
                    sImageName1 = udtImagePath.GuideSheets & "SKIRTS\MakeYoke" & udtStyleText.LYoke & ".png"
                    sImageName2 = udtImagePath.GuideSheets & "SKIRTS\Yoked" & udtStyleText.LYoke & ".png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                Case Else
                    ' The Case Else file name also takes the raw LYoke text. For an empty LYoke
                    ' the name becomes Yoked.png.
                    sImageName = udtImagePath.GuideSheets & "SKIRTS\Yoked" & udtStyleText.LYoke & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' This is also entered from SewYokedSkirt for draped yokes, so it advances the step counter
    ''' itself. It places three images with dividers between them.
    ''' </summary>
    Friend Sub SewYokedDrapedSkirt(ByRef sBodyText As String)
        ' The counter is advanced here and not in SewYokedSkirt's draped path, so a draped yoke
        ' still counts once, whichever routine was called first.
        giStepCounter += 1
        sStepTitle = "Sew Yoked Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Yoke", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The yoke pieces are joined first and form a closed ring. The third list then stitches
        ' the skirt pieces to it.
        AppendListItem("With RIGHT sides together, stitch the front yoke to the back yoke along the sideseams.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew the Side Drape", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The side drape list is the same text as in SewDropDrapedSkirt, so both routines refer to
        ' the same DrapedSkirt1 and DrapedSkirt2 pictures.
        AppendListItem("With RIGHT sides together, pin the skirt front to the LEFT skirt back at the sideseam matching the rectangle markings and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
        AppendListItem("With RIGHT sides together, match the front and back side drape sections at the circle markings and stitch from the circle marking to the hem (shown in green).", sBodyText)
        AppendListItem("Stitch the front and back side drape along the top seamline for the side drape between the rectangle and circle marking symbols (shown in red).", sBodyText)
        AppendListItem("Clip through both seam allowances to the stitching at the rectangle marking.", sBodyText)
        AppendListItem("Apply desired seam finish to the seam allowances.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Skirt to Yoke", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Open out the front and back sections just stitched.", sBodyText)
        ' This item still says "front bodice" for the front piece while the back pieces go to the
        ' yoke. It is passed through as written.
        AppendListItem("With RIGHT sides together, pin the front skirt to the front bodice, the left skirt back to the left yoke back, and the right skirt back to the right yoke back matching the marking symbols and center front markings.  Be careful not to catch the side drape when pinning. ", sBodyText)
        AppendListItem("Stitch the front and left back to the yoke (shown in red) from the center back to the rectangle marking where the side drape is attached.", sBodyText)
        AppendListItem("Stitch the right back to the back yoke (shown in green) between the rectangle marking and the center back.", sBodyText)
        AppendListItem("Apply any desired seam finish and press seam.", sBodyText)
        AppendListItem("Turn the skirt right side out and pull the side drape out.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The yoke picture comes first. Dividers then separate it from DrapedSkirt1, and
        ' DrapedSkirt1 from DrapedSkirt2, giving three images in a column.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\YokedDraped.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SKIRTS\DrapedSkirt1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SKIRTS\DrapedSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The title follows the garment type. The steps and images follow the wrap shape.
    ''' </summary>
    Friend Sub SkirtWrapFront(ByRef sBodyText As String)
        ' The title depends on the garment: a skirt gets "Wrap Skirt", a dress or tunic "Wrap
        ' Front", and shorts "Skort Front". sStepTitle is set before the counter moves on.
        Select Case giGarmentType
            Case GarmentType.Skirt
                sStepTitle = "Wrap Skirt"
            Case GarmentType.Dress, GarmentType.Tunic
                sStepTitle = "Wrap Front"
            Case GarmentType.Shorts
                sStepTitle = "Skort Front"
        End Select
        ' The counter is advanced only after the title is chosen. The title does not use the
        ' counter.
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' One list is opened for both wrap shapes and closed once after End Select. The
        ' garment-type test inside each branch only appends two more items.
        SetListCounter(True, sColSpan, sBodyText)
        ' The step branch tests the SkirtWrapShape text against "Straight". Every other text
        ' value, including empty, takes the faced-edge sequence in Case Else.
        Select Case udtStyleText.SkirtWrapShape
            Case "Straight"
                ' For a straight wrap, the facing is folded back and stitched along the hemline
                ' before trimming and turning. This is why the hem is then tucked inside the
                ' facing.
                AppendListItem("With RIGHT sides together, fold the facing back along the foldine and stitch the lower edge of the facing along the hemline.", sBodyText)
                AppendListItem("Trim carefully just to the pressed raw edge, as shown.", sBodyText)
                AppendListItem("Turn the facing to the inside and press.", sBodyText)
                AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the center front facing. ", sBodyText)
                AppendListItem("Stitch the hem to secure.", sBodyText)
                AppendListItem("Stitch the center front facing to secure.", sBodyText)
                ' Only a stand-alone skirt is told to lap and baste the fronts at the waist here.
                Select Case giGarmentType
                    Case GarmentType.Skirt
                        AppendListItem("Lap the right front over the left front matching center fronts.", sBodyText)
                        AppendListItem("Baste along the waistline seam.", sBodyText)
                End Select
            Case Else
                ' The curved or shaped wrap is faced with interfacing. The facing is stitched,
                ' trimmed, turned and understitched before the hem is pressed up.
                AppendListItem("Apply interfacing to the WRONG side of wrap front facing. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                AppendListItem("Finish the outside raw edge of the facing as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the facing to the wrap front, as shown.", sBodyText)
                AppendListItem("Trim the seam allowances, clip any curves, and cut corners diagonally.", sBodyText)
                AppendListItem("Turn the facing to the inside pulling out corners and curves and press.", sBodyText)
                AppendListItem("Understitch where possible and top stitch, if desired.", sBodyText)
                AppendListItem("Press up remaining hem allowance and stitch to secure.", sBodyText)
                Select Case giGarmentType
                    Case GarmentType.Skirt
                        AppendListItem("Lap the right skirt front over the left skirt front matching center fronts.", sBodyText)
                        AppendListItem("Baste along the waistline seam.", sBodyText)
                End Select
        End Select
        ' The list is closed before any image code, so the number of wrap images does not affect
        ' the steps.
        CreateNumberedList(sBodyText)

        ' This test uses the numeric SkirtWrapShape, but the file names use its text form. Value 1
        ' has a single WrapFront<shape>.png, while every other shape has two images ending in 1
        ' and 2.
        Select Case udtStyle.SkirtWrapShape
            Case 1
                ' For SkirtWrapShape text S this path ends in CLOSURES\WrapFrontS.png.
                sImageName = udtImagePath.GuideSheets & "CLOSURES\WrapFront" & udtStyleText.SkirtWrapShape & ".png"
                If sImageName <> "" Then PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' For other shapes the two paths end in WrapFrontS1.png and WrapFrontS2.png, with
                ' a divider placed between them.
                sImageName = udtImagePath.GuideSheets & "CLOSURES\WrapFront" & udtStyleText.SkirtWrapShape & "1.png"
                If sImageName <> "" Then PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "CLOSURES\WrapFront" & udtStyleText.SkirtWrapShape & "2.png"
                If sImageName <> "" Then PlaceImageWithCaptionAbove(sImageName, "")
        End Select
        ' ULength 4 adds a third image, WrapFront<shape>Drop.png, after a divider.
        If udtStyle.ULength = 4 Then
            InsertImageDivider()
            ' This extra image uses the same SkirtWrapShape text S, so the file is
            ' WrapFrontSDrop.png. It is placed after a divider, below whichever shape images came
            ' first.
            sImageName = udtImagePath.GuideSheets & "CLOSURES\WrapFront" & udtStyleText.SkirtWrapShape & "Drop.png"
            If sImageName <> "" Then PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub
    ''' <summary>
    ''' The lining sideseams are sewn first, then the skirt hem is ease-stitched and gathered onto
    ''' the lining hem.
    ''' </summary>
    Friend Sub SewBubbleSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed. Only the lining list and the image depend on LClosure.
        sStepTitle = "Sew Bubble Skirt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Lining Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The pinning item is written for every closure, and the LClosure test after it chooses
        ' how the lining sideseams are stitched.
        AppendListItem("With RIGHT sides together, pin lining front and back at sideseams matching marking symbols and hiplines.", sBodyText)
        ' LClosure 6 leaves the LEFT lining seam open above the zipper marking and shows the ZIP
        ' image at 1029. Every other closure closes both seams fully and uses the SIDE image.
        If udtStyle.LClosure = 6 Then
            AppendListItem("Stitch the RIGHT sideseam from the hem to the waistline.", sBodyText)
            AppendListItem("Stitch the LEFT sideseam from the hem to the zipper marking.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the LEFT sideseam open.", sBodyText)
        Else
            AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press sideseams.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Basting Stitches", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The ease stitches go along the skirt hemline, not the waist. They are broken at cross
        ' seams so each section can be gathered on its own.
        AppendListItem("Baste two rows of ease stitches along the hemline of the skirt front and skirt back.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Break the basting stitches at any cross seams.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Lining to Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The lining hem is pinned to the skirt hem, and the basting is then pulled up so the
        ' fuller skirt fits the lining.
        AppendListItem("With RIGHT SIDES together, pin the hemline of the lining to the hemline of the skirt matching sideseams and center front and center back.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
        AppendListItem("Stitch around the hemline.", sBodyText)
        AppendListItem("Remove the basting stitches and trim the seam allowances.", sBodyText)
        AppendListItem("Turn the skirt right side out and press.", sBodyText)
        ' A stand-alone skirt slip stitches the lining at the waist. Other garments baste skirt
        ' and lining together at the waistline so they can be joined to the bodice as one layer.
        If giGarmentType = GarmentType.Skirt Then
            AppendListItem("Slip stitch the lining along the bodice waistline.", sBodyText)
        Else
            AppendListItem("Pin the skirt front and back waistline to match the lining front and back waistline and baste around the waistline.", sBodyText)
        End If
        ' This zipper opening item is appended for every closure and garment type. It does not
        ' depend on LClosure.
        AppendListItem("Slip stitch the lining long the zipper opening.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The picture follows the same LClosure 6 test as the lining seams, so the ZIP picture
        ' shows the LEFT seam left open.
        Select Case udtStyle.LClosure
            Case 6
                sImageName = udtImagePath.GuideSheets & "SKIRTS\ZIPBubbleSkirt.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "SKIRTS\SIDEBubbleSkirt.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' The train is lined, turned and mounted on grosgrain ribbon. Its waistline is shaped
    ''' according to TrainWaist.
    ''' </summary>
    Friend Sub SewDetachedTrain(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed. TrainWaist changes only the middle of the list and the image name.
        sStepTitle = "Sew Detached Train"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The train and its lining are joined, turned and closed first. The ribbon steps then work
        ' with a finished train.
        AppendListItem("With RIGHT sides together, pin the train lining to the train.", sBodyText)
        AppendListItem("Stitch the lining to the train leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip seam allowances and turn right side out and press.", sBodyText)
        AppendListItem("Slip stitch the opening closed.", sBodyText)
        ' The ribbon ends are finished before the ribbon is attached, whichever waist treatment
        ' follows.
        AppendListItem("Clean finish both short ends of the grosgrain ribbon", sBodyText)
        ' TrainWaist 3 gathers the train onto the ribbon and 2 pleats it. Every other value sews
        ' it on flat. The image name at 1062 uses the text form of the same setting.
        If udtStyle.TrainWaist = 3 Then
            AppendListItem("Baste two rows of ease stitches along the waistline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            AppendListItem("Stitch the grosgrain ribbon to the train along the waistline pulling up the basting stitches to gather and distribute the fullness evenly.", sBodyText)
        ElseIf udtStyle.TrainWaist = 2 Then
            ' Pleats are folded and basted before the ribbon is stitched, so the ribbon item after
            ' this one is the same as in the flat case.
            AppendListItem("Fold each pleat matching the marking symbols and press.  Baste along the waistline to hold them in place.", sBodyText)
            AppendListItem("Stitch the grosgrain ribbon to the train along the waistline.", sBodyText)
        Else
            AppendListItem("Stitch the grosgrain ribbon to the train along the waistline.", sBodyText)
        End If
        ' Buttons or snaps go on the ribbon and the garment in every case, after the ribbon is
        ' attached.
        AppendListItem("Attach buttons or snaps to the grosgrain ribbon and the garment waistline.", sBodyText)
        CreateNumberedList(sBodyText)

        ' For TrainWaist text T the path ends in HEMLINES\TrainDetachedT.png. The file is chosen
        ' by the text form, while the list above tested the numeric TrainWaist.
        sImageName = udtImagePath.GuideSheets & "HEMLINES\TrainDetached" & udtStyleText.TrainWaist & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
