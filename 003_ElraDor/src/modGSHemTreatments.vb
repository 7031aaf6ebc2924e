''' <summary>
''' Builds the hemline part of a sewing guide. SewHemTreatment matches the style's hemline treatment
''' text against fixed names and calls one step method; SewHemBand may pass the work on again to one
''' of two band variants. Each step method appends a titled, numbered list of instructions to the
''' body text passed by reference, then places an illustration from the HEMLINES folder under the
''' guide sheet image path. Every step method increments the shared giStepCounter, then inserts a
''' divider and its title, opens a list with SetListCounter, appends items and closes the list with
''' CreateNumberedList before placing its image. Closure codes in udtStyle, giGarmentType and
''' udtSetting.ZipperType decide which items are written or which band variant runs.
''' </summary>
Module modGSHemTreatments

#Region "Variables"

    ''' <summary>
    ''' Scratch image path, rebuilt from udtImagePath.GuideSheets plus a HEMLINES file name just
    ''' before each PlaceImageWithCaptionAbove call. It lives at module level, so it keeps whatever
    ''' path the last step method built.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Title text set near the start of each step method and handed to InsertStepTitle. It is
    ''' shared by all methods, so each one must assign it before calling InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call in this module, so every list here is opened
    ''' with the same span of 3.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    Private sGarment As String = ""

#End Region

#Region "Hem Treatments"

    'GSHEM1 LC
    Friend Sub SewHemBand(ByRef sBodyText As String)

        ' The band variant is chosen before anything is written. UClosure 2 with zipper type 3
        ' hands the whole step to SewHemBandZIP. UClosure 3, 4, 5, 8, 11, 12, 13 or 17 hands it to
        ' SewSNGBandHemline. The Exit Sub after each call keeps the plain band step from being
        ' written as well.
        Select Case udtStyle.UClosure
            ' UClosure 2 alone is not enough. With ZipperType 1 this case matches but the If
            ' fails, so control leaves the Select and the plain Sew Hem Band step is written.
            Case Is = 2
                If udtSetting.ZipperType = 3 Then
                    SewHemBandZIP(sBodyText)
                    Exit Sub
                End If

            Case Is = 3, 4, 5, 8, 11, 12, 13, 17
                SewSNGBandHemline(sBodyText)
                Exit Sub

            Case Else
                ' Reached only when UClosure matched none of the codes above, so BClosure is
                ' checked next. For example, UClosure 7 with BClosure 5 gives the band hemline
                ' variant, and UClosure 7 with BClosure 1 and ZipperType 3 gives the zipper
                ' variant.
                Select Case udtStyle.BClosure
                    Case Is = 3, 5
                        If udtStyle.BClosure = 3 Or udtStyle.BClosure = 5 Then
                            SewSNGBandHemline(sBodyText)
                            Exit Sub
                        End If

                    ' BClosure 1 with any zipper type other than 3 falls out of both Selects and
                    ' gets the plain band step below.
                    Case Is = 1
                        If udtSetting.ZipperType = 3 Then
                            SewHemBandZIP(sBodyText)
                            Exit Sub
                        End If

                End Select
        End Select

        ' Plain band step, reached only when no closure code redirected the call. The counter is
        ' bumped before the divider and title, in the same order every step method here uses.
        sStepTitle = "Sew Hem Band"
        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Doll construction notes sit between the title and the list, so for small patterns they
        ' appear ahead of the instructions.
        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        ' SetListCounter opens the list that CreateNumberedList closes. Each AppendListItem in
        ' between becomes one numbered instruction, eight in this case.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to one half of the band, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the band in half width-wise and match and stitch the short ends together.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        AppendListItem("Open out the band and with WRONG sides together, fold the band in half lengthwise matching the raw edges and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the band to the hemline matching the sideseams.", sBodyText)
        AppendListItem("Stitch the band to the garment.", sBodyText)
        AppendListItem("Apply any desired seam finishes.", sBodyText)
        AppendListItem("Press the seam allowances up toward the garment and band down.", sBodyText)

        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemBandNC.png"
        ' The image path is the guide sheet folder from udtImagePath joined to a file under
        ' HEMLINES. PlaceImageWithCaptionAbove receives only that path and an empty caption, not
        ' sBodyText.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM2 LC
    Friend Sub SewHemCasing(ByRef sBodyText As String)

        ' Writes two alternatives under one title, an elastic casing and a drawstring casing. Each
        ' has its own label, list and image. This step adds no doll construction notes.
        sStepTitle = "Hem Casing"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' A step label is a sub-heading inside the step. It does not increment giStepCounter.
        InsertStepLabel("Elastic Casing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fold the hemline seam allowance to the inside and topstitch.", sBodyText)
        AppendListItem("Fold the casing to the inside and stitch leaving an opening for the elastic.", sBodyText)
        AppendListItem("Insert the elastic and pull up to desired fit.", sBodyText)
        AppendListItem("Overlap the ends of the elastic and stitch to secure.", sBodyText)
        AppendListItem("Pull the elastic to the inside and stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemElasticCasing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' A divider separates the elastic illustration from the drawstring part. The second
        ' SetListCounter starts a fresh list, so the drawstring items are numbered on their own.
        InsertImageDivider()
        InsertStepLabel("Drawstring Casing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Mark the opening for the drawstring where desired.  A buttonhole or grommets can be used.", sBodyText)
        AppendListItem("Apply a rectangle of interfacing before inserting the grommet or buttonhole.", sBodyText)
        AppendListItem("Turn the casing to the inside along the lower seamline and press.", sBodyText)
        AppendListItem("Turn the casing to the inside along the foldline.", sBodyText)
        AppendListItem("Stitch along the folded edge to secure the casing.", sBodyText)
        AppendListItem("Stitch along the marked stitching line just below the grommet to create the drawstring casing.", sBodyText)
        AppendListItem("Insert the drawstring.", sBodyText)
        CreateNumberedList(sBodyText)
        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemDrawstring.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM3 LC
    Friend Sub SewHemCuffs(ByRef sBodyText As String)

        ' Fixed three-item cuff step that ends with the roll-up cuff image. No style, garment or
        ' small-pattern setting changes its output.
        sStepTitle = "Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the bottom raw edge of the pants hemline as desired.", sBodyText)
        AppendListItem("Turn the hem allowance to the WRONG side of the pant along the foldline and stitch in place.", sBodyText)
        AppendListItem("On the outside of the pants, turn the cuff up to the RIGHT side of the pants, press, and tack in place.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\CuffRollUp.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM4 LC
    Friend Sub SewHemFlounce(ByRef sBodyText As String)

        ' Writes a flounce step whose middle items depend on the garment type and closure codes.
        ' Its image depends on the treatment text.
        sStepTitle = "Sew Flounce Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Jumpsuits and pants get two fixed items. For any other garment the UClosure code decides
        ' the wording below.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                AppendListItem("Hem or line the flounce as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the flounce to the bottom seam line of the garment.", sBodyText)

            Case Else
                Select Case udtStyle.UClosure
                    ' UClosure 2, 3, 4 or 8 leaves the flounce open at center front. Its short
                    ' ends are cut apart and finished, giving four items.
                    Case Is = 2, 3, 4, 8
                        AppendListItem("Cut flounce apart along the marked line.", sBodyText)
                        AppendListItem("Hem or line the flounce as desired.  If not lining, the flounce, finish the raw edges of the short ends.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the flounce to the bottom seam line of the garment.", sBodyText)
                        AppendListItem("Match the finished short ends of the flounce to the finished edges at the center front of the garment.", sBodyText)

                    ' UClosure 0 or 6 gives only two items, so the flounce is hemmed and pinned
                    ' without cutting it apart.
                    Case Is = 0, 6
                        AppendListItem("Hem the flounce as desired.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the flounce to the bottom seam line of the garment.", sBodyText)

                    Case Else
                        ' BClosure 3 or 1 gives four items that leave the opening at center back.
                        ' Any other BClosure adds nothing here. For example, a garment that is
                        ' neither jumpsuit nor pants, with UClosure 7, gets six items with
                        ' BClosure 3 but only the two shared items with BClosure 2.
                        If udtStyle.BClosure = 3 Or udtStyle.BClosure = 1 Then

                            AppendListItem("Cut flounce apart along the marked line.", sBodyText)
                            AppendListItem("Hem or line the flounce as desired.  If not lining, the flounce, finish the raw edges of the short ends.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the flounce to the bottom seam line of the garment.", sBodyText)
                            AppendListItem("Match the finished short ends of the flounce to the finished edges at the center back of the garment.", sBodyText)
                        End If
                End Select

        End Select

        ' These two items are appended whichever branch ran above, so the list always ends with
        ' stitching and pressing.
        AppendListItem("Stitch the flounce along the seamline.", sBodyText)
        AppendListItem("Trim the seam allowances and press both towards the garment.", sBodyText)

        CreateNumberedList(sBodyText)

        'Insert image
        Select Case udtStyleText.HemlineTreatment
            ' The image follows the treatment text rather than the closure branch. Graduated,
            ' which SewHemTreatment also routes here, shows HemGraduated, and every other value
            ' shows HemFlounce.
            Case Is = "Graduated"
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemGraduated.png"

            Case Else
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemFlounce.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM5 LC
    Friend Sub SewHemFooties(ByRef sBodyText As String)

        ' Two labelled lists appear under one title, one for making the footies and one for
        ' attaching them, with no divider between them. A single image follows, and no doll notes
        ' are added.
        sStepTitle = "Sew Footies"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Footies", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch center back seam on each footie.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sole along the curved seam of each footie and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This second SetListCounter restarts the numbering, so the attach instructions count from
        ' the first item again.
        InsertStepLabel("Attach Footies", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the top seam of each footie to the hemline of the pant leg and stitch around the pant leg seam.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        AppendListItem("Attach elastic around pant hemline, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemFooties.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM6 LC
    Friend Sub SewHemGodets(ByRef sBodyText As String)

        ' Writes two alternative methods, center godets and inseam godets, as separately labelled
        ' and separately numbered lists followed by one shared image. No doll notes are added.
        sStepTitle = "Sew Godets"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Center Godets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches along the godet markings.", sBodyText)
        AppendListItem("Slash the hemline to the circle marking.", sBodyText)
        AppendListItem("Pin the godet to each side of the slash matching the raw edges.", sBodyText)
        AppendListItem("Stitch the godet to the garment along the godet seam pivoting at the point.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Inseam Godets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The inseam method depends on the seam being stitched only down to the godet mark, which
        ' leaves the lower seam open for the godet.
        AppendListItem("Mark the location of the godet on the seam line.", sBodyText)
        AppendListItem("Stitch the seam line only to that mark and backstitch.", sBodyText)
        AppendListItem("Clip the seam allowance to the marking.  Do not trim the seam allowance below the backstitching.", sBodyText)
        AppendListItem("Press the seam allowances open.   Apply desired seam finish to each raw edge separately.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the godet to each seam allowance separately and stitch.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemGodets.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM8 LC
    Friend Sub SewHemHandkerchief(ByRef sBodyText As String)

        ' Handkerchief flounce step whose joining items depend on the garment type and UClosure,
        ' followed by one fixed closing item.
        sStepTitle = "Sew Handkerchief Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Jumpsuits and pants get three items that join both short seams into a loop and match the
        ' seams to the sideseams.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                AppendListItem("Stitch the handkerchief two sections together along both short seam lines.  Trim the seam allowances and press.", sBodyText)
                AppendListItem("Hem or line the handkerchief flounce, as desired.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the handkerchief flounce to the bottom seam line of the garment matching the flounce seam lines with the sideseams of the garment.", sBodyText)

            Case Else
                Select Case udtStyle.UClosure
                    ' UClosure 2, 3, 4 or 8 joins only one short seam. The loose finished ends
                    ' meet the center front and the seam meets the center back.
                    Case Is = 2, 3, 4, 8
                        AppendListItem("Stitch the two handkerchief sections together along one short seam line.  Trim the seam allowances and press.", sBodyText)
                        AppendListItem("Hem or line the handkerchief flounce, as desired. If not lining the flounce, finish the raw edge of the remaining short ends, as desired.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the flounce to the bottom seam line of the garment.", sBodyText)
                        AppendListItem("Match the finished short ends of the flounce to the finished edge at the center front of the garment and the flounce seam with the center back of the garment.", sBodyText)

                    ' UClosure 0 or 6 uses the same three loop items as pants. Any other UClosure
                    ' adds no items here, so the list then holds only the closing item.
                    Case Is = 0, 6
                        AppendListItem("Stitch the handkerchief two sections together along both short seam lines.  Trim the seam allowances and press.", sBodyText)
                        AppendListItem("Hem or line the handkerchief flounce, as desired.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the handkerchief flounce to the bottom seam line of the garment matching the flounce seam lines with the sideseams of the garment.", sBodyText)

                End Select

        End Select

        ' Closing item appended on every path, so the list is never empty even when no branch item
        ' was written.
        AppendListItem("Stitch the flounce to the garment along the seam line.  Trim the seam allowances and press up toward the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemHandkerchief.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM9 LC
    Friend Sub SewHemPleats(ByRef sBodyText As String)

        ' Pleated hem step. Its list always starts with three preparation items and ends with
        ' three attaching items.
        sStepTitle = "Sew Pleats Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish or hem one long edge as desired.", sBodyText)
        AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
        AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)

        ' A seventh item that joins the short ends into a loop is added only for jumpsuits and
        ' pants, or for other garments with UClosure 0 or 6. Otherwise the list has six items.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                AppendListItem("With RIGHT sides together, fold the pleated section in half matching the short ends and stitch the short ends together.", sBodyText)

            Case Else
                Select Case udtStyle.UClosure
                    Case Is = 0, 6
                        AppendListItem("With RIGHT sides together, fold the pleated section in half matching the short ends and stitch the short ends together.", sBodyText)
                End Select

        End Select

        AppendListItem("With RIGHT sides together, pin the pleated section to the garment hem line.", sBodyText)
        AppendListItem("Stitch the pleated section to the garment.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam allowances toward the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemPleats.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM10 LC
    Friend Sub SewHemPoints(ByRef sBodyText As String)

        ' Fixed six-item step that treats the points as templates. No style or garment input
        ' changes the text.
        sStepTitle = "Sew Points Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("The points scallops are meant to be used as templates where desired.", sBodyText)
        AppendListItem("Cut as many as need to fit the desired area.", sBodyText)
        AppendListItem("Stitch the short ends together to join each section.", sBodyText)
        AppendListItem("Stitch around the outside edges of each point leaving the long raw edge open.", sBodyText)
        AppendListItem("Trim the seam allowances and turn and press.", sBodyText)
        AppendListItem("Apply to the garment where desired.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemPoints.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM11 LC
    Friend Sub SewHemRibbing(ByRef sBodyText As String)

        ' Fixed eight-item ribbing step. Dividing the ribbing into four and matching centers and
        ' sideseams is what spreads the stretch evenly.
        sStepTitle = "Sew Ribbing Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the ribbing in half matching the short ends and stitch the short ends together.", sBodyText)
        AppendListItem("Trim the seam allowances and press open.", sBodyText)
        AppendListItem("Open out the ribbing and fold in half lengthwise WRONG sides together matching the raw edges and press.", sBodyText)
        AppendListItem("Divide the ribbing into four sections and mark with pins.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the ribbing to the garment matching centers and sideseams.", sBodyText)
        AppendListItem("Stretch the ribbing to fit and stitch to the garment.", sBodyText)
        AppendListItem("Trim the seam allowances and press both towards the garment.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemRibbing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM12 LC
    Friend Sub SewHemRuffles(ByRef sBodyText As String)

        ' Ruffle hem step whose joining items vary with the garment type and UClosure, followed by
        ' five shared gathering items.
        sStepTitle = "Sew Ruffle Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Jumpsuits and pants get one item that closes the ruffle into a circle. Other garments
        ' get two joining items, plus two more that close the circle when UClosure is 0 or 6. With
        ' the five shared items the list therefore has 6, 7 or 9 items.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                AppendListItem("With RIGHT sides together, fold ruffle in half width-wise matching the short ends and stitch the short ends together.  You should now have a circular ruffle (not shown).", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, match the short ends and stitch the short ends together.  If 4 ruffle sections were cut, stitch the short ends of the other two sections to the short end of the section just sewn.", sBodyText)
                AppendListItem("Trim and press the seam allowances.", sBodyText)

                Select Case udtStyle.UClosure

                    Case Is = 0, 6
                        AppendListItem("With RIGHT sides together, fold ruffle in half width-wise matching the short ends and stitch the short ends together.  You should now have a circular ruffle (not shown).", sBodyText)
                        AppendListItem("Trim and press the seam allowance.", sBodyText)
                End Select
        End Select

        AppendListItem("With WRONG sides together, fold the ruffle in half lengthwise matching the raw edges and press.", sBodyText)
        ' SetUnitTextPositions is given two alternative measurement texts. Its returned string is
        ' joined into the item with +, so the spacing wording comes from that helper.
        AppendListItem("Baste two rows of ease stitches along one long seamline through both thicknesses.  The first row should be just inside the seam line and the second row should be about " + SetUnitTextPositions("1/8", "0.3") + " from the first stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the ruffle to the garment matching the seam line and raw edges of the garment hemline.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam allowances up toward the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemRuffle.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM13 LC
    Friend Sub SewHemScallops(ByRef sBodyText As String)

        ' Fixed six-item scallop template step. Unlike the points step, it adds clipping the
        ' curves before turning.
        sStepTitle = "Sew Scallops Hem"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("The  scallops are meant to be used as templates where desired.", sBodyText)
        AppendListItem("Cut as many as needed to fit the desired area.", sBodyText)
        AppendListItem("Stitch the short ends together to join each section.", sBodyText)
        AppendListItem("Stitch around the outside edges of each scallop leaving the long raw edge open.", sBodyText)
        AppendListItem("Trim the seam allowances, clip the curves, and turn and press.", sBodyText)
        AppendListItem("Apply to the garment where desired.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemScallops.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM14 LC
    Friend Sub SewHemStirrups(ByRef sBodyText As String)

        ' Fixed six-item stirrup step. The stirrup seam is basted and tried on before it is
        ' stitched permanently.
        sStepTitle = "Sew Stirrups"

        giStepCounter = giStepCounter + 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the front and back stirrup openings", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sideseam and inseam stirrup seams together matching raw edges and seam lines and baste together.", sBodyText)
        AppendListItem("Try on the pants and adjust the stirrups as needed.", sBodyText)
        AppendListItem("Elastic can be attached to extend the stirrup, if desired.", sBodyText)
        AppendListItem("Permanently stitch the stirrup seam.", sBodyText)
        AppendListItem("Clean finish the raw edges as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        'Insert image
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemStirrups.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM15 LC
    Friend Sub SewSNGBandHemline(ByRef sBodyText As String)

        ' Band step that SewHemBand redirects to for the listed closure codes. It writes a
        ' nine-item list, then two images.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Band Hemline"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste or iron on interfacing to wrong side of band, if desired.", sBodyText)
        AppendListItem("Press under the seam allowance on one long edge.", sBodyText)
        AppendListItem("Pin and stitch band seam to bodice waistline seam matching centers and sideseams.", sBodyText)
        AppendListItem("Trim seam and press down toward band.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the band in half lengthwise.", sBodyText)
        AppendListItem("Stitch, trim, and mitre the short seams.", sBodyText)
        AppendListItem("Turn the band right side out and press.", sBodyText)
        AppendListItem("Stitch the long fold edge over the seam allowance.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemBand1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' A divider separates the two band illustrations, so each is placed as its own image
        ' block.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemBandSNG.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM16
    Friend Sub SewHemBandZIP(ByRef sBodyText As String)

        ' Same title and nine items as SewSNGBandHemline, but it ends with the single HemBandSEP
        ' image. SewHemBand calls it when zipper type 3 meets UClosure 2 or BClosure 1.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Band Hemline"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste or iron on interfacing to wrong side of band, if desired.", sBodyText)
        AppendListItem("Press under the seam allowance on one long edge.", sBodyText)
        AppendListItem("Pin and stitch band seam to bodice waistline seam matching centers and sideseams.", sBodyText)
        AppendListItem("Trim seam and press down toward band.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the band in half lengthwise.", sBodyText)
        AppendListItem("Stitch, trim, and mitre the short seams.", sBodyText)
        AppendListItem("Turn the band right side out and press.", sBodyText)
        AppendListItem("Stitch the long fold edge over the seam allowance.", sBodyText)
        AppendListItem("Topstitch, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemBandSEP.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    'GSHEM17 LC
    Friend Sub SewHemBandGathered(ByRef sBodyText As String)

        ' Gathered band for the pants hemline, reached from SewHemTreatment for the Gathered Band
        ' text. Its ten items reuse most of the plain band wording.
        giStepCounter = giStepCounter + 1
        sStepTitle = "Gathered Hem Band"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("Hemline Treatment", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The ease rows come first so the hemline can be gathered up to the finished band later in
        ' the list. The spacing text comes from SetUnitTextPositions, as in the ruffle step.
        AppendListItem("Baste two rows of ease stitches along the pants hemline.  The first row should be just inside the seam line and the second row should be about " + SetUnitTextPositions("1/8", "0.3") + " from the first stitching line.", sBodyText)
        AppendListItem("Apply interfacing to one half of the band, if desired.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the band in half width-wise and match and stitch the short ends together.", sBodyText)
        AppendListItem("Trim and press the seam allowances.", sBodyText)
        AppendListItem("Open out the band and with WRONG sides together, fold the band in half lengthwise matching the raw edges and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the band to the pants hemline matching the seam of the band to the inseam of the pants.", sBodyText)
        AppendListItem("Pull up the basting stitches to gather the pants hemline to match the band seam line.", sBodyText)
        AppendListItem("Stitch the band to the garment.", sBodyText)
        AppendListItem("Apply any desired seam finishes.", sBodyText)
        AppendListItem("Press the seam allowances up toward the garment and band down.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemGatheredBand.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


#End Region

    ''' <summary>
    ''' Entry point for the hem section. The hemline treatment text is compared with fixed names,
    ''' and the first matching case calls its step method. Flounce and Graduated share one method,
    ''' as do Ruffle and Ruffles. Text that matches no case writes nothing and leaves giStepCounter
    ''' unchanged.
    ''' </summary>
    Friend Sub SewHemTreatment(ByRef sBodyText As String)

        Select Case udtStyleText.HemlineTreatment
            ' Band does not always produce the plain band step, because SewHemBand may pass the
            ' work on to a zipper or band hemline variant.
            Case "Band"
                SewHemBand(sBodyText)

            Case "Gathered Band"
                SewHemBandGathered(sBodyText)

            Case "Casing"
                SewHemCasing(sBodyText)

            Case "Cuffs"
                SewHemCuffs(sBodyText)

            Case "Flounce",
                "Graduated"
                SewHemFlounce(sBodyText)

            Case "Footies"
                SewHemFooties(sBodyText)

            Case "Godets"
                SewHemGodets(sBodyText)

            Case "Handkerchief"
                SewHemHandkerchief(sBodyText)

            Case "Pleats"
                SewHemPleats(sBodyText)

            Case "Points"
                SewHemPoints(sBodyText)

            Case "Ribbing"
                SewHemRibbing(sBodyText)

            Case "Ruffle",
                "Ruffles"
                SewHemRuffles(sBodyText)

            Case "Scallops"
                SewHemScallops(sBodyText)

            Case "Stirrups"
                SewHemStirrups(sBodyText)

        End Select

    End Sub

End Module
