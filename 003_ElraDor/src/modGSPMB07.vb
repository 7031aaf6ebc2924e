''' <summary>
''' Builds the sewing-instruction steps for one collection of style variants, with one Friend Sub
''' per variant. Each Sub adds a single step: it bumps the shared giStepCounter, titles the step
''' "Sew " plus the current udtStyleText.UStyle, and writes one or two labelled numbered lists into
''' the caller's sBodyText. Each Sub then places the variant's figure from the collection's image
''' folder. Every list is built in the same call order: SetListCounter, then AppendListItem for each
''' item, then CreateNumberedList. The module-level fields are scratch values that each Sub
''' overwrites, so nothing carries over from one call to the next.
''' </summary>
Module modGSPMB07
    ''' <summary>
    ''' Holds the image path built near the end of each Sub; it is reassigned before every use, so
    ''' its initial empty value is never read.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Holds the step title for the current call only; each Sub rebuilds it from
    ''' udtStyleText.UStyle before passing it to InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' This is the one column-span value passed to every SetListCounter call here, so every list in
    ''' the module is laid out with the same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Writes a Front list and a Back list, in that order, under one step title, then the arcs
    ''' figure; sBodyText is ByRef so text the helpers add can reach the caller's variable.
    ''' </summary>
    Friend Sub SewArcs1(ByRef sBodyText As String)
        ' The counter is advanced before the title and lists are written, so one call adds exactly
        ' one step; two Sub calls in a row advance it by 2.
        giStepCounter += 1
        ' The title depends only on the current style text; for example, a UStyle of "Arcs 1"
        ' gives "Sew Arcs 1".
        sStepTitle = "Sew " & udtStyleText.UStyle
        ' Unlike the other helpers, InsertImageDivider is not given sBodyText, so it acts on
        ' output state the caller does not pass in.
        InsertImageDivider()
        ' The title goes in before any label or list, so it sits above both the Front and Back
        ' parts of this step.
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        ' Passing True here, before the first AppendListItem, sets up the list for this group;
        ' each labelled group below repeats the call.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 1 to section 2.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 2.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 to section 5.", sBodyText)
        ' A slash name such as "4/5" means the unit joined in an earlier item, so the items must
        ' stay in this order.
        AppendListItem("With RIGHT SIDES together, stitch section 4/5 to section 2/3.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        ' CreateNumberedList comes after the last AppendListItem; items appended after this call
        ' would not be part of the Front list.
        CreateNumberedList(sBodyText)
        InsertStepLabel("Back", sBodyText)
        ' A second SetListCounter call starts the Back list apart from the Front list; the section
        ' numbers continue from 6 on this side.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 6 to section 8.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 7 to section 9.", sBodyText)
        ' This item points the reader to the figure that is placed at the end of the Sub, below
        ' all the lists.
        AppendListItem("With RIGHT SIDES together, stitch section 10 to section 8/9 AFTER inserting the back zipper as shown below.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        ' No separator is added between GuideSheets and "COLLECTIONS", so the path is only well
        ' formed if GuideSheets already ends with one; for example, "Guides\" gives
        ' "Guides\COLLECTIONS\PMB07\arcs1.png".
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\arcs1.png"
        ' The caption argument is an empty string, and sBodyText is not passed, so the figure is
        ' handled by the helper's own output rather than appended to this step's text.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewArcs1

    ''' <summary>
    ''' Has the same Front-then-Back layout as SewArcs1; the Front list begins with an
    ''' edge-finishing item that has to come before the seams that join those edges.
    ''' </summary>
    Friend Sub SewAsymmetry1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The arrows mentioned here are in the figure placed at the end of this Sub, so the text
        ' and the image are meant to be read together.
        AppendListItem("Clean finish the right side of section 2 and the left side of section 3 as shown by the arrows.", sBodyText)
        ' Section 2 ends up between sections 1 and 3 in one seam; the item after next treats that
        ' result as the unit "1/2/3".
        AppendListItem("With RIGHT SIDES together, stitch section 2 and section 3 to section 1 shown in RED with section 2 sandwiched between section 1 and 3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 to section 5.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4/5 to section 1/2/3 along the vertical seam.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The Back list has no zipper item, unlike SewArcs1, and it joins sections 6 to 9 in two
        ' separate pairs.
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 6 to section 8.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 7 to section 9.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\asymmetry1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewAsymmetry1

    ''' <summary>
    ''' Writes a Front list only, with no Back label or Back list, then the figure for this variant.
    ''' </summary>
    Friend Sub SewAsymmetry2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Sections 2 and 3 are each joined straight to section 1, so these two items do not depend
        ' on each other's order.
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 1", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 1", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\asymmetry2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewAsymmetry2

    ''' <summary>
    ''' Uses the same Front-then-Back layout and the same call order as SewArcs1.
    ''' </summary>
    Friend Sub SewAsymmetry3(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch ", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch ", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch ", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch ", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewAsymmetry3

    ''' <summary>
    ''' Writes a single Front list of three items; the items name parts by position ("one half",
    ''' "one side") instead of by section number.
    ''' </summary>
    Friend Sub SewCircles1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch one half of each circle to one side of the front.", sBodyText)
        ' This join has to follow the previous item, because each front half must carry its circle
        ' half before the two halves meet.
        AppendListItem("With RIGHT SIDES together, stitch the two front sections together.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\circles1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewCircles1

    ''' <summary>
    ''' The shortest Sub here: a single stitching item plus the finishing item make up its only
    ''' list.
    ''' </summary>
    Friend Sub SewCrossover1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the side fronts to the right and left front sections.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\crossover1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewCrossover1

    ''' <summary>
    ''' The one Sub in this module that calls InsertNote; the note is written after the title and
    ''' before the Front label, so it reads ahead of the list.
    ''' </summary>
    Friend Sub SewCrossover2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertNote("Buttons can be sewn through both right and left bands or buttonholes can be stitched in the right band, as desired. ", sBodyText)
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the left band to the left front.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the right band to the right front.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\crossover2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewCrossover2

    ''' <summary>
    ''' Writes a Front list where two pairs are joined first and then linked by sections 4 and 5,
    ''' followed by a corner-trimming item.
    ''' </summary>
    Friend Sub SewDiamonds1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 1.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 6.", sBodyText)
        ' "1/2" and "3/6" are the units made by the two items above, so this item must stay third.
        AppendListItem("With RIGHT SIDES together, stitch sections 4 and 5 to sections 1/2 and 3/6.", sBodyText)
        AppendListItem("Clip corners and trim diagonally across points.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\diamonds1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewDiamonds1

    ''' <summary>
    ''' Writes a three-step Front list plus a one-step Back list; the Back sections are numbered 4
    ''' and 5, carrying on from the Front.
    ''' </summary>
    Friend Sub SewFlowerPower1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 1.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 2.", sBodyText)
        AppendListItem("Clip corners where needed.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch 5 to section 4.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\flowerpower1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewFlowerPower1

    ''' <summary>
    ''' Builds the flower unit one section at a time (2, then 3, then 5 onto 2/4) before it is
    ''' attached to section 1.
    ''' </summary>
    Friend Sub SewFlowerPower2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 4.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 2/4.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 5 to section 2/3/4.", sBodyText)
        ' "flower" here means the 2/3/4/5 unit put together by the three items above.
        AppendListItem("With RIGHT SIDES together, stitch flower to section 1.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\flowerpower2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewFlowerPower2

    ''' <summary>
    ''' Writes a Front list in which the center front seam item applies only when the front is not
    ''' cut on the fold.
    ''' </summary>
    Friend Sub SewFlowerPower3(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 2.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2/3 to section 1.", sBodyText)
        ' This item is conditional on how the piece was cut, yet it is still appended as a
        ' numbered step like the others.
        AppendListItem("With RIGHT SIDES together, stitch the center front seam if not cut on the fold.", sBodyText)
        AppendListItem("Clip corners and curves.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\flowerpower3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewFlowerPower3

    ''' <summary>
    ''' Writes a Front list where section 3 is joined to sections 1 and 2 in one item, then corners
    ''' are clipped and seams finished.
    ''' </summary>
    Friend Sub SewLightning(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to sections 1 and 2.", sBodyText)
        AppendListItem("Clip corners where necessary.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\lightning.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewLightning

    ''' <summary>
    ''' Has the longest Front list here, with ten items, plus a Back list that restarts its section
    ''' numbers at 1.
    ''' </summary>
    Friend Sub SewMondrian1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 1 to section 2.", sBodyText)
        ' Each slash unit grows from the item before it (1 to 2, then 1/2 to 3), so reordering
        ' these items would refer to pieces not yet joined.
        AppendListItem("With RIGHT SIDES together, stitch sections 1/2 to section 3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 and 6 to section 5.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 4/5/6 to sections 1/2/3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 4/5/6 to section 7.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 8 and 10 to section 9.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 8/9/10 to section 7.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 8/9/10 to section 11.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 11 to section 12.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The Back list numbers its sections 1 to 3 on its own; these are not the Front sections
        ' with the same numbers.
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section1.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 1/2 to section 3.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\mondrian1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewMondrian1

    ''' <summary>
    ''' The first five Front items and the whole Back list match SewMondrian1; only the image file
    ''' and the shorter Front list differ.
    ''' </summary>
    Friend Sub SewMondrian2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 1 to section 2.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 1/2 to section 3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 and 6 to section 5.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 4/5/6 to sections 1/2/3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 4/5/6 to section 7.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section1.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 1/2 to section 3.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\mondrian2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewMondrian2

    ''' <summary>
    ''' Writes a Front list and a Back list, each ending with corner clipping and seam finishing;
    ''' the Back sections are numbered 6 to 11.
    ''' </summary>
    Friend Sub SewRectangles1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 1.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 3 to section 4.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 to section 5.", sBodyText)
        ' "3/4/5" depends on both earlier items that joined 3 to 4 and 4 to 5, so it must come
        ' after them.
        AppendListItem("With RIGHT SIDES together, stitch section 3/4/5 to section 1/2.", sBodyText)
        AppendListItem("Clip corners where necessary.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        InsertStepLabel("Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 7 to section 8.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 9 to section 10.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 9/10 to section 6.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 11 to section 7/8", sBodyText)
        AppendListItem("Clip corners where necessary.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\rectangles1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewRectangles1

    ''' <summary>
    ''' Writes a Front list only: a 1/2/3 row and a 4/5 row are made first, then joined in the
    ''' fourth item.
    ''' </summary>
    Friend Sub SewRectangles2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 1 to section 2.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 4 to section 5.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 1/2/3 to section 4/5.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\rectangles2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewRectangles2

    ''' <summary>
    ''' Writes a Front list where sections 2, 3 and 4 are all joined to section 1 in a single item.
    ''' </summary>
    Friend Sub SewSquaredAway(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch sections 2, 3, and 4 to section 1.", sBodyText)
        AppendListItem("Clip corners where necessary.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\squaredaway.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewSquaredAway

    ''' <summary>
    ''' Writes a Front list that joins two pairs (1 with 3, 2 with 4) and then joins the pairs
    ''' together.
    ''' </summary>
    Friend Sub SewTriangles1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        '///////////////////////////////////////////////////////////////////////
        InsertStepLabel("Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 1 to section 3.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 2 to section 4.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch section 1/3 to section 2/4.", sBodyText)
        AppendListItem("Clip corners where necessary.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "COLLECTIONS\PMB07\triangles1.png"
        ' As in every Sub here, the figure is placed last, after CreateNumberedList, so it appears
        ' below the instructions for this step.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub 'SewTriangles1

End Module
