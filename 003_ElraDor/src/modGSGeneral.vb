' Writes the general sewing steps of a guide sheet into a body text string passed by reference:
' bias plackets, pleats, straps, strap adjusters, ties, belts and skirt or pants lining. Each
' Friend Sub follows the same pattern: raise the global step counter, insert a divider and the
' step title, build a numbered list, then place one or two diagrams. The list is built by
' SetListCounter, then AppendListItem calls, then CreateNumberedList, so items between the first
' and last call become one list. Diagram paths join udtImagePath.GuideSheets, a folder name and a
' file name, and some file names are put together from the style settings read from the shared
' udtStyleText, udtStyle and udtSetting structures.
Imports ElraDor.modGlobals
Imports ElraDor.modGSFunctions
Imports ElraDor.modStructures
Imports ElraDor.modUtilties

Module modGSGeneral
    ''' <summary>
    ''' Module-level scratch values shared by every sub; each sub assigns the ones it reads before
    ''' reading them, so no step depends on what an earlier step left here.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span passed to SetListCounter for every numbered list in the module, so all lists
    ''' share one width.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    Private sFNeck As String = ""
    Private sFStyle As String = ""

#Region "GENERAL STITCHES"

    ''' <summary>
    ''' Adds the bias placket step: five numbered items, then two diagrams with a second divider
    ''' between them. Seam allowances are written by SetUnitTextPositions, which receives the inch
    ''' figure and the centimetre figure together.
    ''' </summary>
    Friend Sub SewBiasPlacket(ByRef sBodyText As String)

        ' The counter is raised at the start of the step, so each call to any sub in this module
        ' counts as exactly one step.
        giStepCounter += 1
        sStepTitle = "Sew Bias Placket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Opens the numbered list; every AppendListItem up to CreateNumberedList below belongs to
        ' it, so the order of these calls must be kept.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("To reinforce the opening, machine stitch along the marking lines with small stitches.", sBodyText)
        AppendListItem("Slash down the center of the opening to but not through the machine stitches.", sBodyText)
        AppendListItem("With RIGHT side of bias binding to WRONG side of the garment, align the reinforcement stitches along a " & SetUnitTextPositions("1/4", "0.6") & " seam allowance on the bias binding and stitch.", sBodyText)
        AppendListItem("Turn under " & SetUnitTextPositions("1/4", "0.6") & " on the other long edge of the bias binding and stitch it over the seam on the RIGHT side.  ", sBodyText)
        AppendListItem("Fold the bias binding in half and stitch diagonally across the upper end.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "GENERAL" & "\" & "BiasPlacket1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' A second divider separates the two placket diagrams, which are placed one after the
        ' other instead of side by side.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "GENERAL" & "\" & "BiasPlacket2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        Return

    End Sub

    ''' <summary>
    ''' Adds the pleats step with two items and the knife and box pleat diagrams from the glossary
    ''' folder shown side by side with their captions.
    ''' </summary>
    Friend Sub SewPleats(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Pleats"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fold, baste, and press the pleats as desired.", sBodyText)
        AppendListItem("Baste pleats along top seam or topstitch, as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\KnifePleats.png"
        sImageName2 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Knife Pleats", "Box or Inverted Pleats")

        Return

    End Sub

#End Region

#Region "STRAPS"

    ''' <summary>
    ''' Adds the strap step. The front style and neck abbreviations fetched here are later joined
    ''' into the attach diagram name, so the Select below changes them before the path is built. A
    ''' Bra Top is always treated as a Bandeau.
    ''' </summary>
    Friend Sub MakeStyleStraps(ByRef sBodyText As String)

        sFStyle = GetGSFrontStyle()
        sFNeck = GetGSFNeckAbbr()

        If udtStyleText.UStyle = "Bra Top" Then sFStyle = "Bandeau"
        giStepCounter += 1

        ' Bandeau and Body Shaper drop the neck part and mark the step optional; StrappedScoop
        ' with a Spaghetti Strap bodice gets the neck part "Knit". Example: StrappedScoop plus
        ' Spaghetti Strap later gives the file name AttachStrappedScoopKnitStraps.png, and Bandeau
        ' gives AttachBandeauStraps.png.
        Select Case sFStyle
            Case "Bandeau", "Body Shaper"
                sFNeck = ""
                sStepTitle = "Sew Straps" & " " & "- OPTIONAL"

            Case "StrappedScoop"
                If udtStyleText.BodiceStyle = "Spaghetti Strap" Then sFNeck = "Knit"
                sStepTitle = "Sew Straps"

            Case Else
                sStepTitle = "Sew Straps"

        End Select

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The two notes depend on StretchType: a negative value adds no note, zero adds only the
        ' zigzag note, and a positive value adds both the zigzag note and the serger note.
        If Not udtSetting.StretchType < 0 Then InsertNote("Use a narrow zigzag stitch to add stretch and strengthen the seam.", sBodyText)
        If udtSetting.StretchType > 0 Then InsertNote("Use a serger, overlock, or narrow zigzag stitch.  The straight stitch is not recommended for stretchy fabrics.", sBodyText)

        ' Any strap style other than "Shaped" is written back as "Straight" into the shared
        ' udtStyleText, so code that reads StrapStyle after this step sees only one of these two
        ' values.
        Select Case udtStyleText.StrapStyle
            Case "Shaped"
                udtStyleText.StrapStyle = "Shaped"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the strap lining to the strap.", sBodyText)
                AppendListItem("Position a rectangle of padding behind the shaped section, if desired.", sBodyText)
                AppendListItem("Stitch around the strap leaving an opening for turning.", sBodyText)
                AppendListItem("Trim the seam allowance and cut the corners diagonally.", sBodyText)
                AppendListItem("Trim the padding close to the stitching line.", sBodyText)
                AppendListItem("Before turning, open out the seam allowances and press one side back along the stitching lines with the tip of the iron on all sides.", sBodyText)
                AppendListItem("Using a loop turner, bodkin, or bobby pin, turn the strap right side out and press.", sBodyText)
                AppendListItem("Stitch the opening closed and top stitch, if desired.", sBodyText)
                AppendListItem("Attach strap adjusters as described below, if desired.", sBodyText)
                AppendListItem("Pin the straps to the desired location on the front and back.", sBodyText)
                AppendListItem("Try the garment on and adjust the length of the straps, as necessary.", sBodyText)
                AppendListItem("Stitch the straps in place.", sBodyText)
                CreateNumberedList(sBodyText)

            Case Else
                udtStyleText.StrapStyle = "Straight"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Apply interfacing to straps, if desired.", sBodyText)
                AppendListItem("With RIGHT sides together, fold the strap in half lengthwise.", sBodyText)
                AppendListItem("Stitch along the long seam line and across one short end.", sBodyText)
                AppendListItem("Trim the seam allowance and cut the corner diagonally.", sBodyText)
                AppendListItem("Before turning, open out the seam allowance and press one side back along the stitching line with the tip of the iron.", sBodyText)
                AppendListItem("Using a loop turner, bodkin, or bobby pin, turn the strap right side out.", sBodyText)
                AppendListItem("Trim off the close end.", sBodyText)
                AppendListItem("Position the seamline down the center of the strap and press.", sBodyText)
                AppendListItem("Attach strap adjusters as described below, if desired.", sBodyText)
                AppendListItem("Pin the straps to the desired location on the front and back.", sBodyText)
                AppendListItem("Try the garment on and adjust the length of the straps, as necessary.", sBodyText)
                AppendListItem("Stitch the straps in place.", sBodyText)
                CreateNumberedList(sBodyText)

        End Select

        ' Relies on the normalization above: "Shaped" picks the shaped strap diagram and every
        ' other value picks the woven strap diagram.
        Select Case udtStyleText.StrapStyle

            Case "Shaped"
                sImageName1 = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeStrapsShaped.png"

            Case Else
                sImageName1 = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeWovenStraps.png"

        End Select

        ' Sundress for infants uses the fixed straight-neck attach diagram, Playsuit and Bib Top
        ' use the fixed clean-finish diagram, and all other cases build the name from style and
        ' neck, for example Attach + Bandeau + "" + Straps.png.
        Select Case udtStyleText.UStyle

            Case "Sundress"
                If giGarmentType = gtInfants Then
                    sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "AttachStraightNeckStraps.png"
                Else
                    sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "Attach" & sFStyle & sFNeck & "Straps.png"
                End If

            Case "Playsuit", "Bib Top"
                sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "AttachStraightCleanFinishStraps.png"

            Case Else
                sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "Attach" & sFStyle & sFNeck & "Straps.png"

        End Select

        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        Return

    End Sub

    ''' <summary>
    ''' Adds the optional strap adjuster step: one note about securing strap ends, six threading
    ''' items and one adjuster diagram. The fold-over length is written as one inch or 2.5
    ''' centimetres through SetUnitTextPositions.
    ''' </summary>
    Friend Sub MakeAdjustableStraps(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Adjustable Straps" & " " & "- OPTIONAL"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("Use a narrow zigzag stitch to secure the ends of the straps.", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach the ring to the garment.", sBodyText)
        AppendListItem("Thread one end of a strap up through the bottom of a slider, over the center bar, and down through the other side of the slider.", sBodyText)
        AppendListItem("Fold one end over about " & SetUnitTextPositions("1", "2.5") & " and topstitch to secure.", sBodyText)
        AppendListItem("Slide the loose end of the strap through the ring attached to the garment making certain that the back side of the strap is to the back side of the ring attachment.", sBodyText)
        AppendListItem("Feed the loose end of the strap up through the slider and over the center bar and down through the other side.", sBodyText)
        AppendListItem("Stitch the loose end of the strap to the front of the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "GENERAL" & "\" & "StrapAdjusters.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        Return

    End Sub

#End Region

#Region "HALTER TIE"

    ''' <summary>
    ''' Adds the sundress tie step with five items, reusing the belt diagram because the tie is
    ''' folded, stitched and turned the same way as a belt.
    ''' </summary>
    Friend Sub MakeSundressTie(ByRef sBodyText As String)

        sStepTitle = "Sew Sundress Tie"
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold tie in half lengthwise.", sBodyText)
        AppendListItem("Stitch along the long seam line and both short ends leaving and opening for turning along the long side.", sBodyText)
        AppendListItem("Trim the seam allowance and turn right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed and top stitch, if desired.", sBodyText)
        AppendListItem("Thread the tie through the bodice casing and tie.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeBelt.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        Return

    End Sub

    ''' <summary>
    ''' Adds the halter tie step: two notes explaining that the diagrams show the straight vee neck
    ''' and that ribbon may replace the drafted ties, then three items and two diagrams.
    ''' </summary>
    Friend Sub MakeHalterTies(ByRef sBodyText As String)

        sStepTitle = "Make and Attach Ties"
        giStepCounter += 1

        sFNeck = GetGSFNeckAbbr()

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The halter with straight vee neck is shown in the diagrams.  Steps to complete the other variations are the same but will look slightly different from the illustrations.", sBodyText)
        InsertNote("You can choose to use the ties that draft with this style or substitute ribbon or other trim.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch tie ends as shown.", sBodyText)
        AppendListItem("Trim the seam allowances, clip corners diagonally, and turn right side out and press.", sBodyText)
        AppendListItem("Pin the tie ends to the halter front and baste in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Every garment type, activewear included, gets the same make and attach halter tie
        ' diagrams.
        Select Case giGarmentType
            Case gtActivewear
                sImageName1 = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeHalterTies.png"
                sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "AttachHalterTies.png"
            Case Else

                sImageName1 = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeHalterTies.png"
                sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "AttachHalterTies.png"
        End Select

        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        Return

    End Sub

#End Region

#Region "FRONT SURPLICE TOP"

    ''' <summary>
    ''' Adds the surplice belt step. The belt is made like a woven strap, so the woven strap diagram
    ''' is reused beside the surplice attach diagram; the items attach one section at the right
    ''' front neckline and the other at the left sideseam.
    ''' </summary>
    Friend Sub MakeSurpliceBelt(ByRef sBodyText As String)

        sStepTitle = "Make and Attach Belt"
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch around belt as shown, as shown leaving one short end open for turning.", sBodyText)
        AppendListItem("Trim the seam allowances, clip corners diagonally, and turn right side out and press.", sBodyText)
        AppendListItem("Pin one belt section to the RIGHT front neckline at center front and baste in place.", sBodyText)
        AppendListItem("Pin the other belt section to the LEFT front sideseam and baste in place.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "GENERAL" & "\" & "MakeWovenStraps.png"
        sImageName2 = udtImagePath.GuideSheets & "GENERAL" & "\" & "AttachSurpliceBelt.png"

        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        Return

    End Sub

#End Region

#Region "BELT"

    ''' <summary>
    ''' Adds the belt step with an empty step label after the title, four items and the belt
    ''' diagram.
    ''' </summary>
    Friend Sub SewBelt(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Belt"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold belt in half lengthwise.", sBodyText)
        AppendListItem("Stitch both short ends and the long side of the belt leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seams and cut the corners diagonally.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "General" & "\MakeBelt.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        Return

    End Sub

#End Region

#Region "SKIRT AND PANTS LINING"

    ''' <summary>
    ''' Adds the lining step for pants or skirts. The garment type string picks the item set and the
    ''' folder-free part of the diagram name, and the lower closure code picks the first seam item
    ''' and the zipper location suffix.
    ''' </summary>
    Friend Sub SewSkirtPantsLining(ByRef sBodyText As String)

        Dim sGarmentType As String = GetGSGarmentType()
        Dim sZipperFold As String = GetGSLowerClosureAbbr()
        Dim sZipperLocation As String = ""

        giStepCounter += 1
        sStepTitle = "Sew Lining"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The list is opened before the garment Select because the items for pants and skirt
        ' differ but share the closing items below.
        SetListCounter(True, sColSpan, sBodyText)

        Select Case sGarmentType

            Case "Pants"
                ' Closure codes 2, 9 and 14 mean a center front zipper, 1 center back and 6 the
                ' left sideseam. Any other code adds no seam item and leaves the location empty,
                ' so the diagram name ends in Lining.png with no suffix.
                Select Case udtStyle.LClosure

                    Case 2, 9, 14
                        sZipperLocation = "CF"
                        AppendListItem("With RIGHT sides together, stitch the lining center front seam from the crotch point to the zipper marking and back stitch.", sBodyText)

                    Case 1
                        sZipperLocation = "CB"
                        AppendListItem("With RIGHT sides together, stitch the lining center back seam from the crotch point to the zipper marking and back stitch.", sBodyText)

                    Case 6
                        sZipperLocation = "Sideseam"
                        AppendListItem("With RIGHT sides together, stitch the lining LEFT sideseam from the hemline to the zipper marking and back stitch.", sBodyText)

                End Select

                ' These crotch items follow the seam item for pants whatever the closure code,
                ' since the crotch curve needs reinforcing and clipping in every pants lining.
                AppendListItem("Reinforce the crotch curve to the zipper marking.", sBodyText)
                AppendListItem("Clip the seam allowance at the zipper marking.", sBodyText)
                AppendListItem("Trim the crotch seam allowances and clip the curves.", sBodyText)

            ' Skirts use the same closure codes but stitch from the hemline and need only the clip
            ' at the zipper marking, with no crotch items.
            Case "Skirt"
                Select Case udtStyle.LClosure

                    Case 2, 9, 14
                        sZipperLocation = "CF"
                        AppendListItem("With RIGHT sides together, stitch the lining center front seam from the hemline to the zipper marking and back stitch.", sBodyText)

                    Case 1
                        sZipperLocation = "CB"
                        AppendListItem("With RIGHT sides together, stitch the lining center back seam from the hemline to the zipper marking and back stitch.", sBodyText)

                    Case 6
                        sZipperLocation = "Sideseam"
                        AppendListItem("With RIGHT sides together, stitch the lining LEFT sideseam from the hemline to the zipper marking and back stitch.", sBodyText)

                End Select

                AppendListItem("Clip the seam allowance at the zipper marking.", sBodyText)
        End Select

        ' The remaining items apply to every garment type, including any type that matched neither
        ' case above and so gets only these items.
        AppendListItem("Press the seam open along the seamline above the zipper marking.", sBodyText)
        AppendListItem("Complete the remainder of the lining in the same manner as the garment.", sBodyText)
        AppendListItem("With WRONG sides together, insert the lining into the garment matching the waistline raw edges, centers, and sideseams.", sBodyText)
        AppendListItem("Baste around the waistline to secure.", sBodyText)
        AppendListItem("Slip stitch lining around the zipper tape.", sBodyText)
        AppendListItem("Hem lining " & SetUnitTextPositions("1/2", "1.25") & " shortern than garment.", sBodyText)
        AppendListItem("Tack lining to sideseams and center seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The diagram is taken from the CLOSURES folder with the upper-cased garment type.
        ' Example: a skirt with closure code 1 gives CLOSURES\SKIRTLiningCB.png, and pants with
        ' code 6 give CLOSURES\PANTSLiningSideseam.png.
        sImageName = udtImagePath.GuideSheets & "CLOSURES\" & sGarmentType.ToUpper & "Lining" & sZipperLocation & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

        Return

    End Sub

#End Region

End Module
