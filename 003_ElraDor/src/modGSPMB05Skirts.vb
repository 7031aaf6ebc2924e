''' <summary>
''' Builds the skirt-assembly steps of a sewing guide, with one routine per skirt style. Each
''' routine appends a titled, numbered instruction list to the caller's body text and then places
''' that style's illustrations. Every routine runs in the same order: bump the shared step counter,
''' insert a divider, write the step title, open a list with SetListCounter, append the items, close
''' the list with CreateNumberedList, then place images. Style data comes from udtStyle and
''' udtStyleText, and image folders come from udtImagePath.GuideSheets; the code here reads these
''' and never changes them. The module-level strings are scratch values rewritten on each call, so
''' no routine depends on another having run first.
''' </summary>
Module modGSPMB05Skirts
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Holds the path of the single image a routine is about to place; it is reassigned before
    ''' every PlaceImageWithCaptionAbove call, including each image of the multi-image routines.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Only SewSkirtSidePleats uses this and sImageName2, for the pair of images placed side by
    ''' side with separate captions.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Fixed at "3" and passed to every SetListCounter call, so every list built in this module
    ''' opens with the same span value.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtChevron(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        ' The chevron count in the title is NumTiers + 2, added before CStr turns it into text.
        ' For example, NumTiers 3 gives "Sew 5 Chevron Skirt", which matches Chevrons 1 to 5
        ' listed below, and NumTiers 2 gives 4.
        sStepTitle = "Sew " & CStr(udtStyle.NumTiers + 2) & " Chevron Skirt"
        ' Each step opens with this divider before its title. The divider and image calls take no
        ' sBodyText argument, unlike the title and list calls.
        InsertImageDivider()
        ' giStepCounter was bumped just above, so anything that reads it while this title is
        ' written sees the new step's value.
        InsertStepTitle(sStepTitle, sBodyText)
        ' Opens the numbered list that the AppendListItem calls fill. It must come before the
        ' first item and be closed by CreateNumberedList below.
        SetListCounter(True, sColSpan, sBodyText)
        ' SetUnitTextPositions gets both values as strings, and the text it returns is spliced
        ' into the middle of the sentence.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the chevron points.", sBodyText)
        AppendListItem("Clip just to the stitching at the point.", sBodyText)
        ' Chevrons 1 to 3 are listed for every NumTiers value; only the later chevrons depend on
        ' the Select below.
        AppendListItem("With RIGHT SIDES together, pin Chevron 1 to the bottom edge of the bodice front matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin Chevron 2 to the bottom edge of Chevron 1 matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin Chevron 3 to the bottom edge of Chevron 2 matching centers and sideseams.", sBodyText)
        AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        ' Case 2 adds Chevron 4, and case 3 adds Chevrons 4 and 5. Any other value, such as 1,
        ' adds nothing, so the list ends at Chevron 3, which agrees with the title's 1 + 2 = 3.
        Select Case udtStyle.NumTiers
            Case 2
                AppendListItem("With RIGHT SIDES together, pin Chevron 4 to the bottom edge of Chevron 3 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
            Case 3
                AppendListItem("With RIGHT SIDES together, pin Chevron 4 to the bottom edge of Chevron 3 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin Chevron 5 to the bottom edge of Chevron 4 matching centers and sideseams.", sBodyText)
                AppendListItem("Stitch the chevron along the seam line pivoting at the point.", sBodyText)
        End Select
        ' These closing items follow the Select, so they stay last in the list whichever branch
        ' ran.
        AppendListItem("Apply desired seam finish to each seam.", sBodyText)
        AppendListItem("Press all chevron seams down.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        AppendListItem("Repeat to complete the back.", sBodyText)
        ' Closes the list before the image is placed, so the illustration follows the complete
        ' instructions.
        CreateNumberedList(sBodyText)
        ' The path is built by plain concatenation, so GuideSheets must already end with a
        ' separator for this relative path to join correctly.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtChevron.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtDoubleZigZag(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        ' Unlike the chevron title, this title comes straight from udtStyleText.LStyle, so its
        ' wording depends entirely on the current style text.
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' This list has no branches; all nine items are always appended in this order.
        AppendListItem("With RIGHT SIDES together, fold the pleats along the center line and baste along the outside pleat markings.", sBodyText)
        AppendListItem("Press the pleats flat with the center line matched to the basting stitches.", sBodyText)
        AppendListItem("Stitch along the top seam of each pleat to secure.", sBodyText)
        AppendListItem("Staystitch along each of the yoked seams and top seam line of the skirt front as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching.", sBodyText)
        ' The repeat-for-back item is appended mid-list, before the basting removal and yoke
        ' steps, so the numbering follows exactly this append order.
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        AppendListItem("Remove the pleat basting stitches.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the yoke sections and skirt together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Each style uses its own file under the COLLECTIONS\PMB05 folder, and it is passed an
        ' empty caption.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtDoubleZigZag.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtEightPanel(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' A fixed six-item list with no dependence on udtStyle.
        AppendListItem("Stitch reinforcement stitches along the front and back lower seamlines and the top of each godet section as shown.", sBodyText)
        AppendListItem("Clip carefully to the staystitching as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch all of the godet sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' The godet sections are joined to each other (item 3) before they are pinned to the
        ' bodice here, which is why the two seam-finish items come in this order.
        AppendListItem("With RIGHT SIDES together, pin the godet sections to the front and back bodice matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtEightPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtFrontInsetPanel(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The shortest fixed list in the module, with four items and one image.
        AppendListItem("Stitch two rows of basting stitches along the top of the front inset panel.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the front inset panel to the skirt front pulling up the basting stitches to match the seams.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtFrontInsetPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtFlaredHipYoke(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The "(not shown)" items refer to the illustration placed after the list, which leaves
        ' out these first two stages.
        AppendListItem("Staystitch the lower front yoke seam (not shown).", sBodyText)
        AppendListItem("Stitch reinforcement stitches on each side of the corner rectangle markings on the skirts and skirt yokes (not shown).  Clip to but not through the rectangle markings.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch sections together matching the marking symbols as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)
        ' One image covers front and back, since the back is handled by the repeat item rather
        ' than a second list.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtFlaredHipYoke.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtGatheredSide(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The values passed here are "2" and "5", unlike the "1" and "2.5" used by the chevron and
        ' godet routines, so the returned measurement text differs.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("2", "5") & " on each side of the circle marking.", sBodyText)
        AppendListItem("Clip carefully to the circle marking.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the inside of the long seam line between the circle and rectangle markings.", sBodyText)
        ' The gather item comes after the basting item, and the list keeps this order because
        ' items are numbered as appended.
        AppendListItem("Pull up the basting stitches to gather the lower section of the skirt to match the upper section of the skirt between the rectangle and circle markings.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtGatheredSide.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtGodetInsert(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' PanelStyle 100 adds two items, staystitch and clip, while every other value adds one.
        ' Every later item therefore shifts: the slash item is number 3 when PanelStyle is 100 and
        ' number 2 otherwise.
        Select Case udtStyle.PanelStyle
            Case 100
                AppendListItem("Stay stitch along the curved seams on the godet insert markings on the skirt front and back and on each godet.", sBodyText)
                AppendListItem("Clip carefully to the stay stitching.", sBodyText)
            Case Else
                AppendListItem("Stitch reinforcement stitches on each side of the godet insert markings on the skirt front and each godet.", sBodyText)
        End Select
        ' From here on the items are the same for both branches, and so is the image placed at the
        ' end.
        AppendListItem("Slash along the center front line to " & SetUnitTextPositions("1", "2.5") & " below the godet insert marking.", sBodyText)
        AppendListItem("Clip carefully to the rectangle, circle, and diamond markings.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the sections to the center front, side front and side back markings matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The same single image is placed whichever PanelStyle branch ran above.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtGodetInserts.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtSidePanelInset(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Two markings are reinforced before the sideseam join, and the inset panel is sewn only
        ' after front and back are joined at item 3.
        AppendListItem("Stitch reinforcement stitches on each side of the circle markings on the skirt front and inset panel (not shown).", sBodyText)
        AppendListItem("Clip carefully to the circle markings.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the front to the back at the sideseams.", sBodyText)
        ' This item and the next close the list without a repeat-for-back item, since the inset
        ' goes into each sideseam of the joined skirt.
        AppendListItem("With RIGHT SIDES together, pin and stitch the side inset panel to each sideseam matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtSideInsetPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtSteppedYoke(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The stepped yoke list mirrors the flared hip yoke one: reinforce and clip, join, finish,
        ' then repeat for the back.
        AppendListItem("Stitch reinforcement stitches on each side of the corners on the skirt and skirt yoke (not shown).", sBodyText)
        AppendListItem("Clip to but not through the markings as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the yoke to the skirt matching the marking symbols as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)
        ' One image, placed after the list closes, illustrates both the front and the repeated
        ' back.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtSteppedYoke.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtSidePleats(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The notes are inserted before any list is opened, so they sit above and outside the
        ' numbered items.
        InsertNote("The center front and center back lines are the centers of a pleat.", sBodyText)
        InsertNote("Pleats can be sewn and pressed as knife pleats, box pleats, or inverted pleats.", sBodyText)
        ' A blank row and a step label head the first of two sub-lists in this single step.
        InsertBlankRow(sBodyText)
        InsertStepLabel("Stitch Pleats", sBodyText)
        ' Both sub-lists in this routine open with the same SetListCounter arguments, and each is
        ' paired with its own CreateNumberedList.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fold, baste, and press the pleats as desired.", sBodyText)
        AppendListItem("Baste pleats along top seam or topstitch, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The glossary images come from a different folder than the style images. They are placed
        ' between the two sub-lists, each with its own caption.
        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\KnifePleats.png"
        sImageName2 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Knife Pleats", "Box or Inverted Pleats")
        ' giStepCounter is not bumped again and no new title is written, so the yoke sub-list
        ' stays part of the same step as the pleat sub-list.
        InsertImageDivider()
        InsertStepLabel("Stitch Yoke to Skirt", sBodyText)
        ' Opens the second list; it must be closed by the CreateNumberedList below before the
        ' final image is placed.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch along the bottom seam of the skirt as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching at the center front point.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke back to the skirt back matching the marking symbols and stitch.", sBodyText)
        CreateNumberedList(sBodyText)
        ' This closing image goes after the second list, so the pleat glossary pair and this style
        ' image are split by the yoke instructions.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtSidePleats.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtSideTrain(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' A fixed five-item list with no dependence on udtStyle, ending with a repeat item for the
        ' back.
        AppendListItem("Staystitch along the yoked seam and top seam line of the skirt front as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to finish the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)
        ' A single image covers the whole list.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtSideTrain.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtWrapAround(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Unlike most routines here, this list starts with finishing steps on the facing and
        ' hemline before any seams are joined.
        AppendListItem("Clean finish the front facing, turn under along the foldline and press.  Stitch to secure, if desired.", sBodyText)
        AppendListItem("Clean finish the hemline of the curved front section as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the yoke front to the yoke back along the sideseams as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the skirt front to the skirt back along the sideseam as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        ' This note is appended as an ordinary list item rather than through InsertNote. It
        ' therefore sits inside the numbered list, between the yoke step and the seam finish.
        AppendListItem("NOTE: the curved left front section will be sandwiched between the yoke front and the straight right front section.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Three images follow the list. The first comes straight after the list, and each later
        ' one is preceded by its own divider.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtYokedWrapAround1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        ' sImageName is simply overwritten for each image, because each path is used right away by
        ' the placement call that follows it.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtYokedWrapAround2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtYokedWrapAround3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Friend Sub SewSkirtWOverlay(ByRef sBodyText As String)
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' An eleven-item fixed list; the seam-finish item repeats after each of the three joins.
        AppendListItem("Reinforce corners and clip carefully to stitching.", sBodyText)
        AppendListItem("Staystitch curves and carefully clip to stitching.", sBodyText)
        AppendListItem("Clean finish the sideseams of the side inset panel below the marking symbols.", sBodyText)
        AppendListItem("Clean finish the hemline of the side inset panel.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front to the back along the sideseam as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the skirt front to the skirt back along the sideseam as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' This is the only item in the module that pins wrong side to right side. Its stitching is
        ' limited to the curve between the marking symbols.
        AppendListItem("Pin the WRONG SIDE of the side inset panel to the RIGHT SIDE of the skirt matching the marking symbols and stitch around the curve between the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the skirt to the front matching the seamlines, centers, and marking symbols and stitch along the seamlines.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Two images split the illustration, separated by one divider, and each is passed an empty
        ' caption.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtWOverlay1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB05\SkirtWOverlay2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
