''' <summary>
''' Builds the sewing-guide steps for a set of skirt styles, with one Friend Sub per style. Each sub
''' appends its text to the caller's sBodyText, which is passed ByRef. Every sub runs in the same
''' order: advance the shared giStepCounter, insert an image divider and a step title made of "Sew "
''' plus the current udtStyleText.LStyle, place its AppendListItem calls between SetListCounter and
''' CreateNumberedList, and then place one or two pictures found under udtImagePath.GuideSheets.
''' Some subs branch on LStyle, or on the closure abbreviation from GetGSLowerSideClosureAbbr, to
''' choose the step text and the picture file. The module-level title and image fields are scratch
''' values that each sub overwrites before it reads them.
''' </summary>
Module modGSPMB06
    ''' <summary>
    ''' Path of the single picture a step places; every sub that uses it assigns it just before the
    ''' PlaceImageWithCaptionAbove call, so a value left by an earlier sub is never read.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' First and second paths for steps that place two pictures through PlaceImagesTwoWithCaption;
    ''' only the side inset panel and the yoked side pleats subs assign them.
    ''' </summary>
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""

    ''' <summary>
    ''' Title text shared by every sub; each one rebuilds it as "Sew " followed by
    ''' udtStyleText.LStyle before InsertStepTitle, so the title always names the style that is
    ''' current at call time.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' Same value is handed to every SetListCounter call in the module; being ReadOnly, no step can
    ''' change it for the others.
    ''' </summary>
    ReadOnly sColSpan As String = "3"
#Region "SEW300s-Sewing Front Lap to Back"
    ''' <summary>
    ''' Sew_Double_U_Yoke_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewDoubleUYokeSkirt(ByRef sBodyText As String)
        ' Each sub advances the shared step counter exactly once, before anything is inserted for
        ' the step.
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        ' InsertImageDivider and the picture helpers are not handed sBodyText, unlike
        ' InsertStepTitle and the list calls.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' SetListCounter must come before the AppendListItem calls and CreateNumberedList after
        ' them; every list in this module keeps that open, append, close order.
        SetListCounter(True, sColSpan, sBodyText)

        ' Staystitching and clipping are listed before the joining seam, so the numbered order
        ' matches the order of work.
        AppendListItem("Staystitch along each of the curved seams as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching and marking symbols.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' Closes the four items into one numbered list, in the order they were appended.
        CreateNumberedList(sBodyText)

        ' Picture path is the guide sheet root joined to a fixed relative file; the caption passed
        ' is an empty string.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\DoubleUYoke.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Double_Zig_Zag_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewDoubleZigZagSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Nine items in a fixed order: the pleats are basted and pressed before staystitching, and
        ' the basting is removed only after the yoke seams are joined and finished.
        AppendListItem("With RIGHT SIDES together, fold the pleats along the center line and baste along the outside pleat markings.", sBodyText)
        AppendListItem("Press the pleats flat with the center line matched to the basting stitches.", sBodyText)
        AppendListItem("Stitch along the top seam of each pleat to secure.", sBodyText)
        AppendListItem("Staystitch along each of the yoked seams and top seam line of the skirt front as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the yoke sections and skirt together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Remove the pleat basting stitches.", sBodyText)
        ' Last item sends the reader back through the same steps for the back, so one list covers
        ' both halves.
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\DoubleZigZag.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Front_Inset_Panel_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewFrontInsetPanelSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Only three items; the first refers to basting stitches that no item in this sub creates.
        AppendListItem("With RIGHT sides together, pin and stitch the front inset panel to the skirt front pulling up the basting stitches to match the seams.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\FrontInsetPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Flared_Hip_Yoke_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewFlaredHipYokeSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Two of the five items say "not shown", so the picture placed at the end only illustrates
        ' the joining steps.
        AppendListItem("Staystitch the lower front yoke seam (not shown).", sBodyText)
        AppendListItem("Stitch reinforcement stitches on each side of the corner rectangle markings on the skirts and skirt yokes (not shown).  Clip to but not through the rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch sections together matching the marking symbols as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\FlaredHipYoke.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Gathered_Side_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewGatheredSideSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' The distance text is produced by SetUnitTextPositions from "2" and "5" and spliced
        ' between the fixed words of the sentence.
        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("2", "5") & " on each side of the circle marking.", sBodyText)
        AppendListItem("Clip carefully to the circle marking.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches along the inside of the long seam line between the circle and rectangle markings.", sBodyText)
        AppendListItem("Pull up the basting stitches to gather the lower section of the skirt to match the upper section of the skirt between the rectangle and circle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Only the picture depends on the style: "Inverted Yoke" gets InvertedYoke.png, while
        ' every other LStyle falls to GatheredSide.png. The title and the seven list items are the
        ' same for both.
        Select Case udtStyleText.LStyle
            Case "Inverted Yoke"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\InvertedYoke.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\GatheredSide.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select

    End Sub
    ''' <summary>
    ''' Sew_Godet_Insert_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewGodetInsertSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Six items; the reinforcement stitching comes before the slash and the clips so the cut
        ' points are secured first.
        AppendListItem("Stitch reinforcement stitches on each side of the godet insert markings on the skirt front and each godet.", sBodyText)
        ' Same SetUnitTextPositions splice as the gathered side step, here with "1" and "2.5".
        AppendListItem("Slash along the center front line to " & SetUnitTextPositions("1", "2.5") & " below the godet insert marking.", sBodyText)
        AppendListItem("Clip carefully to the rectangle, circle, and diamond markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the sections to the center front and side front markings matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\GodetInsert.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Side_Panel_Inset_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewSidePanelInsetSkirt(ByRef sBodyText As String)
        ' Closure abbreviation is read once at the start and used twice: to choose the sideseam
        ' items and to prefix the first picture's file name.
        Dim sCType As String = GetGSLowerSideClosureAbbr()

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' These two items come before the closure branch, whatever the closure type.
        AppendListItem("Stitch reinforcement stitches on each side of the circle markings on the skirt front and inset panel (not shown).", sBodyText)
        AppendListItem("Clip carefully to the circle markings.", sBodyText)

        ' "ZIP" adds three items (stitch right, baste left, zipper note) and "INV" adds two (no
        ' left basting), while any other value adds one. With the two items before and the two
        ' after, the lists run to 7, 6 or 5 items.
        Select Case sCType
            Case "ZIP"
                AppendListItem("With RIGHT sides together, stitch the RIGHT sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, baste the LEFT sideseam.", sBodyText)
                AppendListItem("Insert the zipper following the instructions in the next step before attaching the inset panel.", sBodyText)
            Case "INV"
                AppendListItem("With RIGHT sides together, stitch the RIGHT sideseam.", sBodyText)
                AppendListItem("Insert the zipper following the instructions in the next step before attaching the inset panel.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, pin and stitch the front to the back at the sideseams.", sBodyText)
        End Select

        ' The inset panel is attached only after the sideseam and closure items, matching the
        ' zipper note that the zipper goes in before the panel.
        AppendListItem("With RIGHT sides together, pin and stitch the side inset panel to each sideseam matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)


        ' For example, sCType "ZIP" gives ...\PMB06\ZIPSideInsetPanel.png. Every other
        ' abbreviation is prefixed the same way, so the first picture depends on a file named
        ' after the returned value, while the second path is the same for all closures.
        sImageName1 = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\" & sCType & "SideInsetPanel.png"
        sImageName2 = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\SideInsetPanel.png"

        ' Both captions are passed as empty strings.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub
    ''' <summary>
    ''' Sew_Stained_Glass_One_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewStainedGlassOneSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' This branch picks the opening items by style. "Sunburst", "Stained Glass Two" and
        ' "Stained Glass One" have no case of their own, so they get the generic three items about
        ' sewing sections in the shown order and reinforcing as they go.
        Select Case udtStyleText.LStyle
            Case "X Yoke"
                AppendListItem("Stitch reinforcement stitches on each side of the corners on the skirt and skirt inset (not shown).", sBodyText)
                AppendListItem("Clip to but not through the markings as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch the yoke to the skirt matching the marking symbols as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch the skirt inset to the skirt matching the marking symbols as shown.", sBodyText)
            Case "Stepped Yoke"
                AppendListItem("Stitch reinforcement stitches on each side of the corners on the skirt and skirt yoke (not shown).", sBodyText)
                AppendListItem("Clip to but not through the markings as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch the yoke to the skirt matching the marking symbols as shown.", sBodyText)
            Case "Stepped Panel"
                AppendListItem("Stitch reinforcement stitches along the scalloped edges on the skirt and inset panels (not shown).", sBodyText)
                AppendListItem("Clip to but not through the reinforcement stitches as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch the five insets sections together as shown.", sBodyText)
                AppendListItem("Finish the seams as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch the sections to the skirt front matching the marking symbols as shown.", sBodyText)
            Case "Steeple"
                AppendListItem("Stitch reinforcement stitches on each side of the corners on the skirt and skirt inset (not shown).", sBodyText)
                AppendListItem("Clip to but not through the markings as shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin and stitch sections together matching the marking symbols as shown.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, pin and stitch sections together matching the marking symbols and center lines.", sBodyText)
                AppendListItem("Stitch the section together in the order shown.", sBodyText)
                AppendListItem("Reinforce and clip corners and curves as they are created when each section is sewn together.", sBodyText)
        End Select

        ' Appended for every style, after the style-specific items.
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' The empty first case leaves out the repeat-for-back item for those four styles. For
        ' example, "Steeple" ends after 3 + 1 = 4 items, while "Stepped Yoke" gets 3 + 1 + 1 = 5.
        Select Case udtStyleText.LStyle
            Case "Steeple", "Sunburst", "Stained Glass Two", "X Yoke"
            Case Else
                AppendListItem("Repeat to complete the skirt back.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' Seven styles map to their own picture; with no Case Else, any other LStyle places no
        ' picture for this step.
        Select Case udtStyleText.LStyle
            Case "X Yoke"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\XYoke.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Sunburst"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\Sunburst.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Stepped Yoke"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\SteppedYoke.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Stepped Panel"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\SteppedPanel.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Steeple"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\Steeple.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Stained Glass Two"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\StainedGlassTwo.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Stained Glass One"
                sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\StainedGlassOne.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub
    ''' <summary>
    ''' Sew_UYokePleat_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewUYokePleatSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Eight items with no repeat for the back. Staystitching and clipping come before the
        ' pleat is folded, which is the reverse of the order in the double zig zag step.
        AppendListItem("Staystitch along the yoked seam and top seam line of the skirt front as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching and marking symbols as shown.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the pleat along the center line and baste along the pleat markings.", sBodyText)
        AppendListItem("Press the pleat flat with the center line matched to the basting stitches and press.", sBodyText)
        AppendListItem("Stitch along the top seam of the pleat to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, pin and stitch the yoke to the skirt matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        ' Basting on the pleat is removed only after the yoke seam is stitched and finished, so
        ' the pleat stays in place while it is joined.
        AppendListItem("Remove the basting stitches on the pleat.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\UYokePleat.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Yoked_Eight_Panel(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewYokedEightPanel(ByRef sBodyText As String)
        ' Closure abbreviation is read before the counter is advanced; it drives both the sideseam
        ' items and the picture name, as in the side inset panel step.
        Dim sCType As String = GetGSLowerSideClosureAbbr()
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Stitch reinforcement stitches along the yoked seamline and the top of each godet section as shown.", sBodyText)
        AppendListItem("Clip carefully to the staystitching as shown.", sBodyText)

        ' Same three-way closure branch as the side inset panel, but the zipper note points to the
        ' lower sections. With two items before and five after, the lists run to 10, 9 or 8 items.
        Select Case sCType
            Case "ZIP"
                AppendListItem("With RIGHT sides together, stitch the RIGHT sideseam.", sBodyText)
                AppendListItem("With RIGHT sides together, baste the LEFT sideseam.", sBodyText)
                AppendListItem("Insert the zipper following the instructions in the next step before attaching the lower sections.", sBodyText)
            Case "INV"
                AppendListItem("With RIGHT sides together, stitch the RIGHT sideseam.", sBodyText)
                AppendListItem("Insert the zipper following the instructions in the next step before attaching the lower sections.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, pin and stitch the front to the back at the sideseams.", sBodyText)
        End Select

        AppendListItem("With RIGHT sides together, pin and stitch the godet sections together matching the marking symbols.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the godet sections to the skirt yoke matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish seams as desired.", sBodyText)
        AppendListItem("Repeat to complete the skirt back", sBodyText)
        CreateNumberedList(sBodyText)
        ' Only one picture is placed, its name prefixed by the closure; for example, "INV" gives
        ' ...\PMB06\INVYokedEightPanel.png.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\" & sCType & "YokedEightPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Yoked_Side_Pleats_Skirt(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewYokedSidePleatsSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' A note and a blank row sit between the title and the first list, so the pleat choice is
        ' stated before any numbered step.
        InsertNote("Pleats can be sewn and pressed as knife pleats, box pleats, or inverted pleats.", sBodyText)
        InsertBlankRow(sBodyText)

        ' This step holds two labelled lists, and each has its own SetListCounter and
        ' CreateNumberedList pair.
        InsertStepLabel("Stitch Pleats", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fold, baste, and press the pleats as desired.", sBodyText)
        AppendListItem("Baste pleats along top seam or topstitch, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' These pictures come from the GLOSSARY folder rather than PMB06. Unlike the other
        ' two-picture call, they carry captions naming the pleat types.
        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\KnifePleats.png"
        sImageName2 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Knife Pleats", "Box or Inverted Pleats")
        ' A divider separates the pleat pictures from the yoke list that follows; the last
        ' picture, placed after that list, comes from the PMB06 folder.
        InsertImageDivider()
        InsertStepLabel("Stitch Yoke to Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch along the bottom seam of the skirt as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching at the center front point.", sBodyText)
        ' Front and back yokes are attached in separate items rather than by a repeat line, and no
        ' finish item follows the back.
        AppendListItem("With RIGHT sides together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the yoke back to the skirt back matching the marking symbols and stitch.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\YokeSidePleats.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Yoked_Side_Train(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewYokedSideTrainSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Five items: staystitch, clip, attach the yoke front, finish, then repeat the whole
        ' sequence for the back.
        AppendListItem("Staystitch along the yoked seam and top seam line of the skirt front as shown.", sBodyText)
        AppendListItem("Carefully clip to the staystitching.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Repeat to finish the skirt back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\YokedSideTrain.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Sew_Yoked_Wrap_Around(sBodyText)
    ''' </summary>
    ''' <param name="sBodyText"></param>
    Friend Sub SewYokedWrapAround(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.LStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Seven items with no repeat for the back, since the front and back are joined at the
        ' sideseams within this list. Facing and hem edges are finished before any seam is sewn.
        AppendListItem("Clean finish the front facing, turn under along the foldline and press.  Stitch to secure, if desired.", sBodyText)
        AppendListItem("Clean finish the hemline of the curved front section as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke front to the yoke back along the sideseams as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the skirt front to the skirt back along the sideseam as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the yoke front to the skirt front matching the marking symbols and stitch.", sBodyText)
        ' This note goes through AppendListItem like the steps, so it sits inside the numbered
        ' list rather than going through InsertNote as in the yoked side pleats step.
        AppendListItem("NOTE: the curved left front section will be sandwiched between the yoke front and the straight right front section.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Single fixed picture for the wrap-around style, placed with an empty caption after the
        ' list is closed.
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB06\YokedWrapAround.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
#End Region

End Module
