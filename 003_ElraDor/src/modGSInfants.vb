''' <summary>
''' Builds the infant-garment steps of a guide sheet, one Friend Sub per item, each adding to the
''' caller's sBodyText, which is passed ByRef so every helper call works on the same string. A sub
''' raises the shared giStepCounter, sets the module-level sStepTitle, then inserts a divider and
''' the title. It then writes one or more numbered lists: each is a SetListCounter(True, sColSpan,
''' ...) call, then AppendListItem calls, then CreateNumberedList. Image paths are built on
''' udtImagePath.GuideSheets and placed last, with dividers between them. The last five subs only
''' count the step and set a title.
''' </summary>
Module modGSInfants

    ''' <summary>
    ''' Title of the step being written; every sub overwrites it, so it holds whatever the most
    ''' recent call assigned.
    ''' </summary>
    Dim sStepTitle As String
    ''' <summary>
    ''' Path of the image about to be placed; reassigned before each PlaceImageWithCaptionAbove call
    ''' and left holding the last path once a sub returns.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call in this module, so all lists written here
    ''' use the same span of 3.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Writes the kimono step as a single seven-item list, then places three images with a divider
    ''' between each pair.
    ''' </summary>
    Friend Sub SewInfantKimono(ByRef sBodyText As String)

        sStepTitle = "Sew Kimono"
        ' Incremented before the title is inserted, so the count already includes this step when
        ' the helpers below run; each call adds exactly one.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Starts the list whose items follow; every AppendListItem up to the next
        ' CreateNumberedList belongs to it.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        AppendListItem(" Open out the kimono and clean finish the center front and front and back necklines.", sBodyText)
        AppendListItem("Clean finish the sleeve hem.", sBodyText)
        AppendListItem("Stitch the front to the back along the sideseams.", sBodyText)
        AppendListItem("Trim the seams and clip the curves.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        ' Ends the list begun at SetListCounter, so it has to follow the last AppendListItem for
        ' that list.
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\InfantKimono1.png"
        ' sBodyText is not passed here, so the images do not go through the caller's string in
        ' this call.
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SHIRTS\InfantKimono2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SHIRTS\InfantKimono3.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the crawler step as two labelled lists, leg-opening elastic and then snaps, followed
    ''' by one image.
    ''' </summary>
    Friend Sub SewInfantCrawler(ByRef sBodyText As String)

        sStepTitle = "Sew Crawler"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The label is inserted before SetListCounter, so it sits ahead of its own list rather
        ' than inside it.
        InsertStepLabel("Attach Elastic to Leg Openings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut 2 pieces of elastic slightly shorter than front and back leg openings.", sBodyText)
        ' The text returned by SetUnitTextPositions is joined into the item. Each pair in this
        ' module is an inch value and its centimetre equivalent, rounded: 1/4 in × 2.54 = 0.635,
        ' shown as 0.6.
        AppendListItem("Fold up " & SetUnitTextPositions("1/4", "0.6") & " along bottom of front and back crotch and press.", sBodyText)
        AppendListItem("Press front and back crotch up along foldline and stitch in place.", sBodyText)
        ' 1/8 in × 2.54 = 0.3175, shown as 0.3; the next item's 3/8 in gives 0.9525, shown as 1.
        AppendListItem("Press leg openings up " & SetUnitTextPositions("1/8", "0.3") & ".", sBodyText)
        AppendListItem("Press leg openings up " & SetUnitTextPositions("3/8", "1") & " and stitch in place.", sBodyText)
        AppendListItem("Insert elastic into each casing and stitch across the ends to secure.", sBodyText)

        CreateNumberedList(sBodyText)

        ' The second list gets its own SetListCounter(True, ...) call and CreateNumberedList, the
        ' same pattern as the first list.
        InsertStepLabel("Attach Snaps", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach snaps to the WRONG side of the front.", sBodyText)
        AppendListItem("Attach snaps to the RIGHT side of the back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "GENERAL\CrawlerLegOpenings.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the bootie step as one six-item list; no image is placed after it.
    ''' </summary>
    Friend Sub SewBooties(ByRef sBodyText As String)

        sStepTitle = "Sew Booties"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut 2 pieces of elastic to comfortably fit around the ankle.", sBodyText)
        AppendListItem("Topstitch the elastic to the booty top along the elastic placement markings and matching the raw edges of the elastic with the raw edges of the piece.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the center back seam on each of the booty top pieces.", sBodyText)
        ' 1 in × 2.54 = 2.54, shown as 2.5.
        AppendListItem("Turn down the top hem " & SetUnitTextPositions("1", "2.5") & " and topstitch in place.", sBodyText)
        AppendListItem("Open out each booty top section and with RIGHT SIDES together, pin the top sections to the booty bottoms matching the center front and center back.", sBodyText)
        AppendListItem("Stitch the booty tops to the booty bottoms. Trim the seams and turn the booties right side out.", sBodyText)

        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Writes two alternative bib constructions as separately labelled lists, then places one
    ''' image.
    ''' </summary>
    Friend Sub SewBib(ByRef sBodyText As String)

        sStepTitle = "Sew Bib"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The fold-up pocket version has five items and the permanent pocket version four; the
        ' neck-opening velcro steps appear in both lists.
        InsertStepLabel("Bib with Fold Up Pocket", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Lay bib pieces wrong sides together. Bind or serge layers together.", sBodyText)
        AppendListItem("Stitch hook section of velcro to left wing of neck opening on front side of bib.", sBodyText)
        AppendListItem("Stitch matching section of loop to right wing of neck opening on the back side of bib (FIg. 1).", sBodyText)
        AppendListItem("Stitch hook section of velcro above fold line on lower section of bib.", sBodyText)
        AppendListItem("Stitch matching loop section of velcro below fold line on lower section of bib.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Bib with Permanent Pocket", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Lay bib pieces wrong sides together. Bind or serger lower edges together.", sBodyText)
        AppendListItem("Fold bib along fold line to form pocket. Bind or serge around all bib edges.", sBodyText)
        AppendListItem("Stitch hook section of velcro to left wing of neck opening on front side of bib.", sBodyText)
        AppendListItem("Stitch matching section of loop to right wing of neck opening on the back side of bib.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "Accessories\bib1.jpg"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' The title comes from udtStyleText.UStyle rather than a fixed string, so it follows whatever
    ''' style text is current when the sub runs.
    ''' </summary>
    Friend Sub SewDiapers(ByRef sBodyText As String)

        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Two alternative constructions follow, each with its own label and list; the caller's
        ' string receives both.
        InsertStepLabel("Diaper with Sewn-In Soaker", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stack soaker layers and center them on wrong side of inner diaper layer.", sBodyText)
        AppendListItem("Stitch around all four sides through all layers.", sBodyText)
        AppendListItem("Stitch long piece of velcro loop to right side of diaper outer layer " & SetUnitTextPositions("1", "2.5") & " below the edge of diaper.", sBodyText)
        AppendListItem("Lay diaper inner layer and diaper outer layer right sides together. Stitch all around leaving an opening at the center front to turn.", sBodyText)
        AppendListItem("While diaper is still right sides together, stitch elastic to seam allowances only on each leg section between the circles and across diaper back edge where indicated.", sBodyText)
        AppendListItem("Turn diaper right side out and close opening.", sBodyText)
        AppendListItem("If desired, topstitch all around diaper, being sure to stitch around elastic at legs and back.", sBodyText)
        ' 2 in × 2.54 = 5.08, shown as 5; the loop piece in the next item uses the same 1 to 2.5
        ' pair as above.
        AppendListItem("Stitch a piece of " & SetUnitTextPositions("2", "5") & " velcro hook to each wing (through all layers) on the inside of diaper.", sBodyText)
        AppendListItem("Stitch a piece of " & SetUnitTextPositions("1", "2.5") & " velcro loop next to the hook to create a laundry fold back.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Pocket Diaper", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stack soakers layers and stitch together around all edges.", sBodyText)
        ' This item combines two instructions and one measurement pair, 1/4 in, shown as 0.6, in a
        ' single list entry.
        AppendListItem("Stitch elastic to wrong side of outer layer along back where indicated and on leg openings between circle markings " & SetUnitTextPositions("1/4", "0.6") & " from edges. Finish back edge on inner and outer layers just above elastic marking.", sBodyText)
        AppendListItem("Stitch long piece of velcro loop to right side of diaper outer layer " & SetUnitTextPositions("1", "2.5") & " below the edge of diaper.", sBodyText)
        AppendListItem("Lay diaper inner and diaper outer right sides together. Stitch all around, leaving an opening at center back to insert soaker.", sBodyText)
        AppendListItem("Turn diaper right sides out. If desired, topstitch all around diaper, being sure to stitch around elastic at legs.", sBodyText)
        AppendListItem("Stitch a piece of " & SetUnitTextPositions("2", "5") & " velcro hook to each wing (thru all layers) on the inside of diaper.", sBodyText)
        AppendListItem("Stitch a piece of " & SetUnitTextPositions("1", "2.5") & " velcro loop next to the hook to create a laundry fold back.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Two images are placed with a divider between them, after both lists are closed.
        sImageName = udtImagePath.GuideSheets & "Accessories\diaper1.jpg"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "Accessories\diaper2.jpg"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes one thirteen-item list covering the casing, the elastic and the ruffle; no image
    ''' follows.
    ''' </summary>
    Friend Sub SewDisposalCover(ByRef sBodyText As String)

        ' The title is taken from udtStyleText.UStyle, as in SewDiapers.
        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch center back seam of cover and press.", sBodyText)
        AppendListItem("Press under " & SetUnitTextPositions("1/4", "0.6") & " on upper edge.", sBodyText)
        AppendListItem("Press upper edge to the inside along casing foldline.", sBodyText)
        AppendListItem("Stitch close to the lower edge of the casing leaving an opening for the elastic.", sBodyText)
        ' 22 in × 2.54 = 55.88, shown as 56.
        AppendListItem("Cut a piece of elastic " & SetUnitTextPositions("22", "56") & " and insert into the casing.", sBodyText)
        AppendListItem("Overlap the ends " & SetUnitTextPositions("1", "2.5") & " and stitch securely.", sBodyText)
        AppendListItem("Stitch the opening closed and distribtute the elastic evenly.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the ruffle ends together along their short ends to form a circle.", sBodyText)
        AppendListItem("With WRONG sides together, fold the ruffle in half matching the long raw edges.", sBodyText)
        AppendListItem("Stitch two rows of basting stitches around the ruffle.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the ruffle to the disposal cover and pull up the basting stitches to gather.", sBodyText)
        AppendListItem("Stitch the ruffle to the cover.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    ''' <summary>
    ''' Raises the step counter and sets sStepTitle but writes nothing to sBodyText and places no
    ''' image.
    ''' </summary>
    Friend Sub SewDiaperBag(ByRef sBodyText As String)

        ' The counter is raised before the title is set here, the reverse of the subs above;
        ' nothing between the two reads either value.
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

    End Sub

    ''' <summary>
    ''' Same two statements as SewDiaperBag: the step is counted and titled, with nothing added to
    ''' sBodyText.
    ''' </summary>
    Friend Sub SewDiaperStacker(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

    End Sub


    ''' <summary>
    ''' Counts and titles the step only, so calling it still advances giStepCounter by one.
    ''' </summary>
    Friend Sub SewChangingPad(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

    End Sub

    ''' <summary>
    ''' Counts and titles the step only; the title again comes from udtStyleText.UStyle.
    ''' </summary>
    Friend Sub SewPortableHighChair(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

    End Sub

    ''' <summary>
    ''' Counts and titles the step only; sStepTitle keeps this value until another sub in the module
    ''' assigns it.
    ''' </summary>
    Friend Sub SewCarSeatCover(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle

    End Sub

End Module
