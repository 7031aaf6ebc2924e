''' <summary>
''' Writes the sleeve-finishing steps of a sewing guide: cuffs, hem binding, hem facings, hem
''' shapes, godets and plackets. Each routine appends instruction text to the caller's ByRef
''' sBodyText and places pictures whose paths start with udtImagePath.GuideSheets. The numeric codes
''' in udtStyle and the display strings in udtStyleText choose the wording, and SewSleeveCuffs hands
''' a few cuff codes to dedicated routines. Each step runs in the same order: bump giStepCounter,
''' insert a divider and title, open a list with SetListCounter, append items, close it with
''' CreateNumberedList, then place pictures. The module fields sStepTitle and sImageName are scratch
''' values shared by every routine.
''' </summary>
Module modGSSleeveCuffs
    ''' <summary>
    ''' Scratch title shared by every step routine. It keeps its last value between calls, so each
    ''' routine assigns it before calling InsertStepTitle and never relies on what an earlier step
    ''' left behind.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Scratch picture path shared by every routine. Each placement assigns it just before
    ''' PlaceImageWithCaptionAbove. SewSleeveHemShape clears it first because several of its
    ''' branches assign no picture at all.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call in this module, so all sleeve lists use the
    ''' same setting. Changing it here changes every list these routines produce.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Emits the cuff step for udtStyle.SleeveCuff. Codes 21, 20 and 23 go to their own routines,
    ''' which bump giStepCounter themselves, so this sub increments it only on the Case Else path;
    ''' incrementing in both places would skip a step number. Every other code gets a title built
    ''' from the cuff's display text. It then gets either the two-part casing layout (code 24) or
    ''' one shared numbered list followed by SleeveCuffPics.
    ''' </summary>
    Friend Sub SewSleeveCuffs(ByRef sBodyText As String)
        Select Case udtStyle.SleeveCuff
            Case 21
                ' Code 21 goes to the binding step, which ignores the cuff display text and writes
                ' its own fixed title.
                BoundSleeveHem(sBodyText)
            Case 20
                ' Code 20 reuses the hem-facing routine. That routine branches again on
                ' SleeveStyle 100 to reach the lappet variant, so the same cuff code can produce
                ' two different facing steps.
                SewSleeveHemFacing(sBodyText)
            Case 23
                ' Code 23 is the zipper facing step, which has its own fixed title and two fixed
                ' pictures.
                CuffZipperFacing(sBodyText)
            Case Else
                ' The counter is raised before the title is inserted, in the same order every
                ' other step in this module uses.
                giStepCounter += 1
                ' The title comes from the display text, not from the code. For example, a display
                ' text of "Ruffle" gives the title "Ruffle Cuff".
                sStepTitle = udtStyleText.SleeveCuff & " Cuff"

                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)

                ' A second switch on the same code. Code 24 needs two labeled lists with a picture
                ' between them. Every other code shares one list that is opened before the inner
                ' switch and closed after it.
                Select Case udtStyle.SleeveCuff
                    Case 24
                        ' Both the elastic and the drawstring casing are written, each under its
                        ' own label with its own SetListCounter/CreateNumberedList pair, so the
                        ' reader gets both options in one step.
                        InsertStepLabel("Elastic Casing", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Fold the hemline seam allowance to the inside and topstitch.", sBodyText)
                        AppendListItem("Fold the casing to the inside and stitch leaving an opening for the elastic.", sBodyText)
                        AppendListItem("Insert the elastic and pull up to desired fit.", sBodyText)
                        AppendListItem("Overlap the ends of the elastic and stitch to secure.", sBodyText)
                        AppendListItem("Pull the elastic to the inside and stitch the opening closed.", sBodyText)
                        CreateNumberedList(sBodyText)

                        ' Pictures for code 24 are placed inline here, not through SleeveCuffPics.
                        ' That routine's case 24 would place these same two pictures and divider
                        ' again if it were also called on this path.
                        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemElasticCasing.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        ' The divider separates the elastic picture from the drawstring label that
                        ' follows, keeping the two halves apart.
                        InsertImageDivider()

                        ' The second label starts a fresh list bracket. The first list was already
                        ' closed above, so numbering for the drawstring items is opened anew by
                        ' the SetListCounter call below.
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
                        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemDrawstring.png"
                        ' On this path the step ends after the drawstring picture. No attachment
                        ' picture follows, because SleeveCuffPics is reached only from the Case
                        ' Else branch.
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case Else
                        ' One list bracket wraps the whole inner switch and is closed by the
                        ' CreateNumberedList call after it. A code with no inner case, such as 0,
                        ' still opens and closes a list with no items, and SleeveCuffPics then
                        ' places no picture for it.
                        SetListCounter(True, sColSpan, sBodyText)
                        Select Case udtStyle.SleeveCuff
                            Case 25 'Mitten Cuff
                                AppendListItem("", sBodyText)
                                AppendListItem("With right sides together, stitch facing to cuff, leaving the sleeve edge open.", sBodyText)
                                AppendListItem("", sBodyText)
                                AppendListItem("", sBodyText)
                                AppendListItem("", sBodyText)
                            ' Split cuff: the interfacing goes on the cuff itself. Codes 1, 2, 4,
                            ' 12, 13 and 14 put it on the cuff facing instead. After turning, the
                            ' pinning wording depends on the placket.
                            Case 19 'Split
                                AppendListItem("Apply interfacing to the WRONG side of cuff. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                                AppendListItem("Press under seam allowance on one sleeve edge of the cuff facing and trim to 1/4 inch.", sBodyText)
                                AppendListItem("With right sides together, stitch facing to cuff, leaving the sleeve edge open.", sBodyText)
                                AppendListItem("Trim the seam allowances, clip any curves or corners, and mitre the points.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                ' Only the "Tailored" placket text gets the flush-ends wording.
                                ' Every other text, including "No Placket", gets the wording where
                                ' the cuff end projects past the placket back edge to form the
                                ' overlap.
                                Select Case udtStyleText.SleevePlacket
                                    Case "Tailored"
                                        AppendListItem("With RIGHT sides together, pin the cuff to the sleeve making certain to keep the fold of the cuff facing separate.  The short ends of the cuff will be flush with the outside edges of the tailored placket. ", sBodyText)
                                    Case Else
                                        AppendListItem("With RIGHT sides together, pin the cuff to the sleeve making certain to keep the fold of the cuff facing separate. The cuff end closest to the center of the sleeve should be flush with the edge of the placket. The cuff end at the placket back edge should project out to create the cuff overlap.  ", sBodyText)
                                End Select

                                ' Gathered hems get one extra basting item before the cuff is
                                ' stitched, so every item number after this point shifts by one
                                ' for gathered sleeves.
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                                End Select
                                AppendListItem("Pin the cuff to the sleeve and stitch in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                                AppendListItem("Topstitch pressed edge of cuff over seam allowances and press.", sBodyText)
                            ' The French cuff repeats the common construction steps, pins without
                            ' checking the placket, and then adds a slip-stitch finish, a
                            ' fold-back item and a buttonhole item for cufflinks.
                            Case 2 'French
                                AppendListItem("Apply interfacing to the WRONG side of the cuff facing. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                                AppendListItem("Press under seam allowance on one sleeve edge of the cuff facing and trim to 1/4 inch.", sBodyText)
                                AppendListItem("With RIGHT sides together, stitch facing to cuff, leaving the sleeve edge open.", sBodyText)
                                AppendListItem("Trim the seam allowances, clip any curves or corners, and mitre the points.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the sleeve to cuff.", sBodyText)
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                                End Select
                                AppendListItem("Stitch the cuff in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                                AppendListItem("Slip stitch pressed edge of cuff facing over seam and press.", sBodyText)
                                AppendListItem("On the outside of the sleeve, fold the cuff up along the foldline and press.", sBodyText)
                                AppendListItem("Make worked or bound buttonholes for cufflinks, where desired.", sBodyText)
                            ' These five codes share identical instructions. Only their pictures
                            ' in SleeveCuffPics differ, and every one of those cases also sets the
                            ' flag for the attachment picture. The placket text decides whether
                            ' the cuff ends sit flush or line up with the overlap marking.
                            Case 1, 4, 12, 13, 14 'Barrel, Western, Angled, Tab, Mock French
                                AppendListItem("Apply interfacing to the WRONG side of the cuff facing. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                                AppendListItem("Press under seam allowance on one sleeve edge of the cuff facing and trim to 1/4 inch.", sBodyText)
                                AppendListItem("With RIGHT sides together, stitch facing to cuff, leaving the sleeve edge open.", sBodyText)
                                AppendListItem("Trim the seam allowances, clip any curves or corners, and mitre the points.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                Select Case udtStyleText.SleevePlacket
                                    Case "Tailored"
                                        AppendListItem("With RIGHT sides together, pin the cuff to the sleeve making certain to keep the fold of the cuff facing separate.  The short ends of the cuff will be flush with the outside edges of the tailored placket. ", sBodyText)
                                    Case Else
                                        AppendListItem("With RIGHT sides together, pin the cuff to the sleeve making certain to keep the fold of the cuff facing separated. The button overlap marking should be matched to the back edge of the sleeve opening (edge closest to back underarm seam).  ", sBodyText)
                                End Select


                                ' This is the same gathered check as the other groups. It is
                                ' placed after pinning and before stitching so the basting is
                                ' pulled up while the cuff is pinned.
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                                End Select
                                AppendListItem("Stitch the cuff in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                                AppendListItem("Slip stitch pressed edge of cuff facing over seam and press.", sBodyText)


                            ' Stand out and fold back cuffs are closed into rings before they are
                            ' attached. They are pinned with the cuff's right side to the sleeve's
                            ' wrong side so they can be folded outward at the end and tacked.
                            Case 11, 22 'Stand Out, Fold Back
                                AppendListItem("Apply interfacing to the WRONG side of the cuff facing. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                                AppendListItem("With RIGHT sides together, fold the cuff in half matching the short ends and stitch.  Repeat for the cuff facing opening out the folded edge.", sBodyText)
                                AppendListItem("With RIGHT sides together, match cuff facing to cuff and stitch along the longer outside edge.", sBodyText)
                                AppendListItem("Trim the seam allowances and clip the curves.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                AppendListItem("With cuff RIGHT side to sleeve WRONG side, pin the sleeve to cuff.", sBodyText)
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                                End Select
                                AppendListItem("Stitch the cuff in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and finish as desired.", sBodyText)
                                AppendListItem("Fold the cuff to the outside of the sleeve along the seam line.  Press and tack in place.", sBodyText)
                            ' Wing and petal use the stand out sequence without the ring seam on
                            ' the short ends. The cuff is faced along its long outside edge and
                            ' then folded out over the sleeve.
                            Case 9, 15 'Wing, Petal
                                AppendListItem("Apply interfacing to the WRONG side of the cuff facing. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                                AppendListItem("With RIGHT sides together, match cuff facing to cuff and stitch along the longer outside edge.", sBodyText)
                                AppendListItem("Trim the seam allowances and clip the curves.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                AppendListItem("With cuff RIGHT side to sleeve WRONG side, pin the sleeve to cuff.", sBodyText)
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                                End Select
                                AppendListItem("Stitch the cuff in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and finish as desired.", sBodyText)
                                AppendListItem("Fold the cuff to the outside of the sleeve along the seam line.  Press and tack in place.", sBodyText)
                            ' Flounce group: a single layer finished at its outer edge. In the
                            ' gathered variant, the basting item says it is not pictured, because
                            ' the pictures for codes 5, 6 and 10 show the flat case.
                            Case 5, 6, 10 'Flounce, Offset Flounce, Handkerchief
                                AppendListItem("Clean finish or hem the outside edge as desired.  This cuff can be lined, if desired.  Instructions for lining are not shown.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the sleeve to cuff.", sBodyText)
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff (not shown).", sBodyText)
                                End Select
                                AppendListItem("Pin the cuff to the sleeve and stitch in place.", sBodyText)
                                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                                AppendListItem("Apply desired seam finish and press.", sBodyText)
                            ' Ruffle makes its own gathers with two rows of ease stitches, so it
                            ' never checks the sleeve hem shape text.
                            Case 16 'Ruffle
                                AppendListItem("With RIGHT sides together, fold the cuff in half matching the short ends and stitch.", sBodyText)
                                AppendListItem("Apply desired seam finish and press.", sBodyText)
                                AppendListItem("Open out the cuff and, with WRONG sides together, fold the cuff in half lengthwise matching the long edges and press.", sBodyText)
                                ' The distance wording comes from SetUnitTextPositions, which
                                ' receives both "1/8" and "0.3". That call decides which form
                                ' appears in the sentence.
                                AppendListItem("Baste two rows of ease stitches along the seam line.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the sleeve underarm seam to the ruffle seam.", sBodyText)
                                AppendListItem("Pull the basting stitches to gather the cuff, pin in place and stitch.", sBodyText)
                                AppendListItem("Apply desired seam finish and press the seam allowances toward the sleeve.", sBodyText)
                            ' The tie cuff's items refer to what is "shown". They depend on the
                            ' two tie pictures SleeveCuffPics places after this list.
                            Case 17 'Two Piece (Tie)
                                AppendListItem("Apply interfacing as shown.", sBodyText)
                                AppendListItem("With RIGHT sides together, fold the cuff in half lengthwise and stitch as shown leaving the section open between the marking symbols.", sBodyText)
                                AppendListItem("Trim the seam allowances and clip the corners.  Clip through both layers at the marking symbols.", sBodyText)
                                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the circle marking symbols.  Be careful to only pin through one layer of the cuff.", sBodyText)
                                AppendListItem("Stitch the cuff in place.", sBodyText)
                                AppendListItem("Trim the seam allowance and press the seams to the inside of the cuff.", sBodyText)
                                AppendListItem("Fold the remaining section over the seam allowance and stitch in place.", sBodyText)
                            ' Pleated band: the pleats are basted before the ring seam so they
                            ' stay folded while the cuff is closed and attached.
                            Case 18 'Pleated Band
                                AppendListItem("Clean finish or hem one long cuff edge as desired.", sBodyText)
                                AppendListItem("Fold and press pleats as desired.  The red line is the center of each pleat.  Pleats can be folded and pressed as knife, box, or inverted pleats.", sBodyText)
                                AppendListItem("Baste long raw edge to hold pleats in place.", sBodyText)
                                AppendListItem("With RIGHT sides together, fold the cuff in half matching the short ends and stitch the short ends.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the underarm seam with the sleeve cuff seam.", sBodyText)
                                AppendListItem("Stitch the cuff to the sleeve.", sBodyText)
                                AppendListItem("Apply desired seam finish and press the seam allowances toward the sleeve.", sBodyText)
                            ' Band cuff: this is the only group whose non-gathered branch also
                            ' adds an item, a stretch-to-fit note for knit cuffs. Gathered and
                            ' flat hems therefore end with the same number of items.
                            Case 3 'Band Cuff
                                AppendListItem("With RIGHT sides together, fold cuff in half matching short ends and stitch short ends.", sBodyText)
                                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                                AppendListItem("With WRONG sides together, fold cuff in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                                AppendListItem("Fold the cuff in half along the seam line and mark the opposite side with a pin.", sBodyText)
                                AppendListItem("Fold the sleeve in half at the underarm seam and mark the opposite side with a pin.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the seams and the pins at the center of the cuff and sleeve.", sBodyText)
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        AppendListItem("Pull up machine basting on sleeve to fit cuff (not shown).", sBodyText)
                                    Case Else
                                        AppendListItem("If the cuff is cut from knit fabric and is smaller than the sleeve circumference, stretch the cuff to fit and pin.", sBodyText)
                                End Select

                                AppendListItem("Stitch the cuff to the sleeve.", sBodyText)
                                AppendListItem("Apply desired seam finish and press the cuff down.", sBodyText)
                            ' Ribbing matches the band cuff's first six items. It then always
                            ' stretches the cuff and ignores the hem shape text.
                            Case 8 'Ribbing
                                AppendListItem("With RIGHT sides together, fold cuff in half matching short ends and stitch short ends.", sBodyText)
                                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                                AppendListItem("With WRONG sides together, fold cuff in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                                AppendListItem("Fold the cuff in half along the seam line and mark the opposite side with a pin.", sBodyText)
                                AppendListItem("Fold the sleeve in half at the underarm seam and mark the opposite side with a pin.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the seams and the pins at the center of the cuff and sleeve.", sBodyText)
                                AppendListItem("Stretch the cuff to fit the sleeve between the pins and stitch the cuff.", sBodyText)
                                AppendListItem("Serge or overcast the seam allowances and press the cuff down.", sBodyText)
                            ' Rolled up hem: there is no separate cuff piece. The hem allowance is
                            ' folded in and the sleeve end is turned up to form the cuff.
                            Case 7 'Rolled Up Hem
                                AppendListItem("Finish the raw edge of the sleeve seam as desired.", sBodyText)
                                AppendListItem("Turn the hem allowance to the WRONG side of the sleeve along the foldline and stitch in place.", sBodyText)
                                AppendListItem("On the outside of the sleeve, turn the cuff up to the RIGHT side of the sleeve, press, and tack in place.", sBodyText)

                        End Select
                        ' Closes the shared list before any picture is placed, so the pictures for
                        ' every code except 24 follow the instructions.
                        CreateNumberedList(sBodyText)
                        ' Pictures are picked from the same cuff code. For codes 1, 4, 9, 12, 13,
                        ' 14, 15, 19 and 22, an attachment picture chosen by the placket text is
                        ' added after the cuff picture.
                        SleeveCuffPics(sBodyText)


                End Select

        End Select


    End Sub
    ''' <summary>
    ''' Places the cuff pictures for udtStyle.SleeveCuff. For cuffs that set bLiningShown, it then
    ''' adds a picture of attaching the cuff, picked by the placket display text and the hem shape
    ''' code. Any code without a case here places nothing and leaves the flag False.
    ''' </summary>
    Friend Sub SleeveCuffPics(ByRef sBodyText As String)
        ' Set only by the cases whose cuff needs the attachment picture. It stays False for codes
        ' 2, 3, 5 to 8, 10, 11, 16 to 18, 24, 25 and any unlisted code.
        Dim bLiningShown As Boolean = False

        Select Case udtStyle.SleeveCuff 'sleeve cuff
            Case 1 'buttoned link cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffBarrel.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 19
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffShirt.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 2 'two piece cuff
                ' French cuff pictures depend on udtGlobal.ProgramFlag: 7 selects the rounded pair
                ' and any other value falls to the wing pair. Each pair already includes its own
                ' attachment picture, which is why this case leaves the flag False.
                Select Case udtGlobal.ProgramFlag
                    Case 7 'rounded
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffFrenchRounded.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachFrenchCuffRounded.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case Else 'wing
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffFrenchWing.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachFrenchCuffWing.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
            Case 14
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffMockFrench.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 4 'z cuff or western
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffWestern.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 9 'wing cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffWing.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 12 'angled cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffAngled.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 13 'tab cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffTab.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            ' Stand out leaves the flag False. Fold back (22), which shares its instructions, sets
            ' it, so only fold back gets the extra attachment picture.
            Case 11 'stand out cuff
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffStandout.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 22 'fold over cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffFoldBack.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 15 'petal cuff
                bLiningShown = True
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffPetal.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 16 'ruffle cuff
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffRuffle.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            ' Two tie pictures are placed in order, matching the "as shown" items in the tie
            ' cuff's list.
            Case 17 'tie cuff 
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffTie1.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffTie2.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 18 'pleated band cuff
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffPleated.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 3 'band cuff
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffBand.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 8 'ribbed band
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffRibbing.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 5 'flounced band
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffFlounce.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 6 'offset Flounce
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffOffsetFlounce.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 10 'handkerchief
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffHandkerchief.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 7 'rollup hem
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffRollUp.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            ' Code 24 places the same two pictures and the same divider that SewSleeveCuffs places
            ' inline for that code.
            Case 24
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemElasticCasing.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "HEMLINES\HemDrawstring.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case 25
                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffMittens.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
        ' Attachment picture: the placket text picks the family, and SleeveHemShape code 3 picks
        ' the Gathered file in that family. For example, cuff 4 with placket "Bias Bound" and hem
        ' code 3 places CuffWestern.png and then AttachCuffBiasGathered.png.
        If bLiningShown Then
            'Lining
            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Select Case udtStyle.SleeveHemShape
                        Case 3
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffTailoredGathered.png"
                        Case Else
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffTailored.png"
                    End Select
                    PlaceImageWithCaptionAbove(sImageName, "")
                Case "Bias Bound"
                    Select Case udtStyle.SleeveHemShape
                        Case 3
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffBiasGathered.png"
                        Case Else
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffBias.png"
                    End Select
                    PlaceImageWithCaptionAbove(sImageName, "")
                Case "Facing"
                    Select Case udtStyle.SleeveHemShape
                        Case 3
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffFacingGathered.png"
                        Case Else
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffFacing.png"
                    End Select
                    PlaceImageWithCaptionAbove(sImageName, "")
                ' Any other placket text, including "No Placket", uses the None pictures, again
                ' split on hem code 3.
                Case Else
                    Select Case udtStyle.SleeveHemShape
                        Case 3
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffNoneGathered.png"
                        Case Else
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\AttachCuffNone.png"
                    End Select
                    PlaceImageWithCaptionAbove(sImageName, "")
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Writes the binding step used for cuff code 21. The gather item and the gathered picture
    ''' share one condition, hem code 3 or sleeve text "Sleeve 5", so the list and the picture
    ''' always agree. Change both lines together.
    ''' </summary>
    Friend Sub BoundSleeveHem(ByRef sBodyText As String)
        giStepCounter += 1

        sStepTitle = "Sleeve Hem Binding"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the binding in half matching the short ends and stitch the short ends.", sBodyText)
        AppendListItem("Trim the seam allowances and press.", sBodyText)
        AppendListItem("With WRONG sides together, fold the binding in half lengthwise matching the long raw edges and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the binding to the sleeve hemline seam.", sBodyText)
        ' VB's Or evaluates both comparisons, and either one being true inserts the gather item
        ' just before the binding is stitched.
        If udtStyle.SleeveHemShape = 3 Or udtStyleText.SleeveStyle = "Sleeve 5" Then AppendListItem("Pull up basting stitches to gather the sleeve hem to fit the binding distributing the fullness evenly.", sBodyText)
        AppendListItem("Stitch the binding along the seamline.", sBodyText)
        AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)
        AppendListItem("Turn the binding to the inside and stitch in place.  The binding can be slip stitched, blind stitched or top stitches, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Same test as the gather item above. For example, hem code 1 with sleeve text "Sleeve 5"
        ' still gets SleeveHemGatheredBound.png.
        If udtStyle.SleeveHemShape = 3 Or udtStyleText.SleeveStyle = "Sleeve 5" Then
            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemGatheredBound.png"
        Else
            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemBound.png"
        End If
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes one titled step with two labeled lists, center godets and then inseam godets. Both
    ''' pictures are placed only after the second list is closed, so no picture sits between the
    ''' lists.
    ''' </summary>
    Friend Sub SleeveHemShapeGodet(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Sleeve Godets"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Sew Center Godets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches along the godet markings on the sleeve .", sBodyText)
        AppendListItem("Slash the sleeve from the sleeve hemline to the circle marking.", sBodyText)
        AppendListItem("Pin the godet to each side of the slash matching the raw edges.", sBodyText)
        AppendListItem("Stitch the godet to the sleeve along the godet seam pivoting at the point.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A second SetListCounter starts a fresh bracket for the inseam items. The center godet
        ' list was already closed just above.
        InsertStepLabel("Sew Inseam Godets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Mark the location of the godet on the seam line.", sBodyText)
        AppendListItem("Stitch the seam line only to that mark and backstitch.", sBodyText)
        AppendListItem("Clip the seam allowance to the marking.  Do not trim the seam allowance below the backstitching.", sBodyText)
        AppendListItem("Press the seam allowances open.   Apply desired seam finish to each raw edge separately.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the godet to each seam allowance separately and stitch.", sBodyText)
        AppendListItem("Clean finish the sleeve hem.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two godet pictures are placed in fixed order, the first before the second, after
        ' both instruction lists.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeGodet1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeGodet2.png"
        PlaceImageWithCaptionAbove(sImageName, "")


    End Sub

    ''' <summary>
    ''' Facing step for cuff code 23. Like the regular hem facing, it first joins the facing into a
    ''' ring at the underarm seam. It then stitches along the wrist line and zipper markings and
    ''' sends the reader to the Sewing Dictionary for the zipper itself.
    ''' </summary>
    Friend Sub CuffZipperFacing(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sleeve Hem Facing"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to the WRONG side of the sleeve hem facings. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("Finish the top edge of the facing as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the facing in half matching the short seam line and stitch the facing the underarm seam.", sBodyText)
        AppendListItem("Trim the seam allowances and press both seam allowances toward the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES, pin the facing to the bottom seam line of the sleeve and stitch the facing to the sleeve along the wrist line and zipper markings.", sBodyText)
        AppendListItem("Clip diagonally into the corners just to the stitching line.", sBodyText)
        AppendListItem("Trim the seam allowances and press the facing.", sBodyText)
        AppendListItem("Understitch the facing, if desired.", sBodyText)
        AppendListItem("Turn the facing to the inside, press, and tack in place.", sBodyText)
        AppendListItem("See the Sewing Dictionary for instructions on inserting an exposed zipper.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two zipper-facing pictures are placed in order after the list is closed.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffZipperFacing1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\CuffZipperFacing2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Variant reached from SewSleeveHemFacing when SleeveStyle is 100. The facing is stitched
    ''' while the sleeve is still open, and the underarm seam is closed afterward, the reverse of
    ''' the regular facing's order.
    ''' </summary>
    Friend Sub SewLappetSleeveHemFacing(ByRef sBodyText As String)
        giStepCounter += 1
        ' The title is fixed here, while the regular facing builds its title from the hem shape
        ' text.
        sStepTitle = "Sleeve Hem Facing"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the sleeve hem facings.", sBodyText)
        AppendListItem("Finish the top edge of the facing as desired.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the facing to the sleeve as shown.  DO NOT sew the underarm seams.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.  Clip the underarm seam at the facing.", sBodyText)
        AppendListItem("Turn the facing to the inside and and press.", sBodyText)
        AppendListItem("With RIGHT SIDES, fold the sleeve in half match the sleeve and facing underarm seams.", sBodyText)
        AppendListItem("Stitch along the underarm seam.", sBodyText)
        AppendListItem("Finish the seam as desired and press.", sBodyText)

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveLappetFacing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes a faced hem step. SleeveStyle 100 is handed off entirely to the lappet routine, which
    ''' raises the counter itself, so the counter is raised here only in the other branch.
    ''' </summary>
    Friend Sub SewSleeveHemFacing(ByRef sBodyText As String)
        If udtStyle.SleeveStyle = 100 Then
            SewLappetSleeveHemFacing(sBodyText)
        Else
            giStepCounter += 1
            ' Title from the hem shape display text. For example, a text of "Pointed" gives "Sew
            ' Pointed Hem Shape".
            sStepTitle = "Sew " & udtStyleText.SleeveHemShape & " Hem Shape"

            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing to the WRONG side of the sleeve hem facings. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
            AppendListItem("Finish the top edge of the facing as desired.", sBodyText)
            AppendListItem("With RIGHT SIDES together, fold the facing in half matching the short seam line and stitch the facing the underarm seam.", sBodyText)
            AppendListItem("Trim the seam allowances and press both seam allowances toward the facing.", sBodyText)
            AppendListItem("With RIGHT SIDES, pin the facing to the bottom seam line of the sleeve and stitch the facing to the sleeve.", sBodyText)
            ' Only hem codes 5, 6 and 8 add a clipping or cutting item. Any other code goes
            ' straight to trimming, so its list is one item shorter.
            Select Case udtStyle.SleeveHemShape
                Case 5
                    AppendListItem("Clip into the point just to the stitching line.", sBodyText)
                Case 6
                    AppendListItem("Cut across the point.", sBodyText)
                Case 8
                    AppendListItem("Clip into the corners just to the stitching line.", sBodyText)
            End Select
            AppendListItem("Trim the seam allowances and press the facing.", sBodyText)
            AppendListItem("Understitch the facing, if desired.", sBodyText)
            AppendListItem("Turn the facing to the inside and, press, and tack in place.", sBodyText)
            AppendListItem("Top stitch, if desired.", sBodyText)
            CreateNumberedList(sBodyText)
            ' Picture by hem shape code. Code 1 also looks at SleeveStyle and giGarmentType, and
            ' garment type 14 picks SleeveHemShapedFacing.png instead of SleeveHemShapeFacing.png.
            Select Case udtStyle.SleeveHemShape
                Case 1 'straight
                    Select Case udtStyle.SleeveStyle
                        Case 100 'lappets
                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFacingKirtle.png"
                        Case Else
                            If giGarmentType = 14 Then
                                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapedFacing.png"
                            Else
                                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeFacing.png"
                            End If
                    End Select
                ' Code 2 uses the same Kirtle facing picture as the straight-hem case with sleeve
                ' style 100.
                Case 2
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFacingKirtle.png"
                Case 5 'notched
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeNotched.png"
                Case 6 'pointed
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapePointed.png"
                Case 8 'wing 
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeWing.png"
            End Select
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub
    ''' <summary>
    ''' Writes the hem-shape step. When a cuff is chosen, the hem is only prepared here, by
    ''' gathering or pleating, and the edge is left for the cuff step. With cuff code 0, the hem is
    ''' turned and stitched here instead.
    ''' </summary>
    Friend Sub SewSleeveHemShape(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveHemShape & " Hem Shape"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' For shape codes 2 to 4, a note is added when no cuff is chosen. Shape 1 never gets the
        ' note.
        Select Case udtStyle.SleeveHemShape
            Case 2 To 4
                If udtStyle.SleeveCuff = 0 Then InsertNote("No cuff was chosen for this sleeve hem shape.", sBodyText)
        End Select
        SetListCounter(True, sColSpan, sBodyText)
        ' Cleared so that branches assigning no picture, such as curved with a cuff or straight
        ' sleeve style 48, don't place a path left in the shared field by an earlier step.
        sImageName = ""
        Select Case udtStyle.SleeveHemShape
            Case 1 'straight
                ' Sleeve style 48 always gets the turn-and-stitch items, with bias binding
                ' offered, whatever the cuff code. It leaves the picture empty.
                Select Case udtStyle.SleeveStyle
                    Case 48
                        AppendListItem("Finish raw edge of sleeve hem as desired or apply bias binding, if desired.", sBodyText)
                        AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                        AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    Case Else
                        ' Other straight sleeves get hem items only when there is no cuff. With a
                        ' cuff, this branch adds no items and no picture.
                        If udtStyle.SleeveCuff = 0 Then
                            AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                            AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                            AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                            ' A "Hooded Wrap" style text forces the straight no-cuff picture
                            ' regardless of the sleeve style code.
                            Select Case udtStyleText.UStyle
                                Case "Hooded Wrap"
                                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeStraightNoCuff.png"
                                Case Else
                                    Select Case udtStyle.SleeveStyle
                                        ' The listed sleeve styles take the no-cuff straight
                                        ' picture and every other style takes the folded picture.
                                        ' For example, style 30 gives
                                        ' SleeveHemShapeStraightNoCuff.png and style 1 gives
                                        ' SleeveHemFolded.png.
                                        Case 6, 9, 14, 18, 19, 30, 34, 35, 100
                                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeStraightNoCuff.png"
                                        Case Else
                                            sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFolded.png"

                                    End Select
                            End Select
                        End If
                End Select


            ' Curved shape with a cuff writes no items and no picture, so the list closed below is
            ' empty.
            Case 2 'curved
                If udtStyle.SleeveCuff = 0 Then
                    AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                    AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                    AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeCurvedNoCuff.png"
                End If
            ' Without a cuff the hem is turned and stitched. With a cuff only the two ease rows
            ' are basted, and the second row's offset comes from the same SetUnitTextPositions
            ' call the ruffle uses.
            Case 3
                If udtStyle.SleeveCuff = 0 Then
                    AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                    AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                    AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeGatheredNoCuff.png"
                Else
                    AppendListItem("Baste two rows of ease stitches along the sleeve hemline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapeGathered.png"
                End If
            ' Pleated: the pleat basting item is written in both branches. Without a cuff, the
            ' three hem items follow it.
            Case 4 'pleated
                If udtStyle.SleeveCuff = 0 Then
                    AppendListItem("Bring the pleat lines together and press the folds of the pleats toward the sleeve back.  Baste in place along the sleeve hemline.", sBodyText)
                    AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                    AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                    AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapePleatedNoCuff.png"
                Else
                    AppendListItem("Bring the pleat lines together and press the folds of the pleats toward the sleeve back.  Baste in place along the sleeve hemline.", sBodyText)
                    sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemShapePleated.png"
                End If

        End Select

        ' The list is closed even when no item was added, for example a curved shape with a cuff.
        ' The picture call then receives the empty path set above.
        CreateNumberedList(sBodyText)
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Writes the sleeve placket or opening step, chosen by the placket display text and the cuff
    ''' code. Cuffs that need no opening are skipped, with no title, list or counter change.
    ''' </summary>
    Friend Sub SewSleevePlacket(ByRef sBodyText As String)
        Select Case udtStyle.SleeveCuff
            ' Empty case: these cuff codes get no placket step. Among codes 0 to 25, only 0, 1, 2,
            ' 4, 12, 13, 14, 17, 19 and 25 continue. For example, cuff 3 is skipped while cuff 12
            ' gets a step.
            Case 3, 5 To 11, 15, 16, 18, 20 To 24
            Case Else
                giStepCounter += 1
                Select Case udtStyleText.SleevePlacket
                    ' With no placket, cuff 2 is titled "Sleeve Placket" because it still gets a
                    ' faced opening below. Every other cuff is titled "Sleeve Opening".
                    Case "No Placket"
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                sStepTitle = "Sleeve Placket"
                            Case Else
                                sStepTitle = "Sleeve Opening"
                        End Select
                    Case Else
                        ' The title comes from the placket display text. For example, "Bias Bound"
                        ' gives "Bias Bound Placket".
                        sStepTitle = udtStyleText.SleevePlacket & " Placket"
                End Select

                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)

                Select Case udtStyleText.SleevePlacket
                    Case "Tailored"
                        ' The practice note is inserted before the list opens, so it appears above
                        ' the numbered items.
                        InsertNote("If you have not sewn this placket before, we highly recommend that you practice on scrap fabric first.", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        ' The fold names FOLD 1 to FOLD 6 refer to the three tailored placket
                        ' pictures placed after this list.
                        AppendListItem("Lay the placket with the WRONG side of the fabric facing up.", sBodyText)
                        AppendListItem("Fold and press FOLD 1 to the WRONG side of the placket. ", sBodyText)
                        AppendListItem("Fold and press FOLD 2 to the WRONG side of the placket (same direction as FOLD 1) aligning the edge of FOLD 1 with the right side of slash stitching box.", sBodyText)
                        AppendListItem("Turn the placket over and fold diagonally along FOLD 3 and then diagonally again along FOLD 4 to create the triangle placket top.", sBodyText)
                        AppendListItem("Fold and press FOLD 5 to the WRONG side of the placket.", sBodyText)
                        AppendListItem("Fold and crease FOLD 6 to the WRONG side of the placket aligning the fold from FOLD 5 with the left side of the slash box.  Unfold FOLD 6.", sBodyText)
                        AppendListItem("Pin the RIGHT side of the placket to the WRONG side of the sleeve matching the slash lines and the taller side toward the center of the sleeve.", sBodyText)
                        AppendListItem("Stitch around the slash box pivoting at the corners.", sBodyText)
                        AppendListItem("Slash through both layers of fabric along the slash line and cutting diagonally to each corner.  Do not trim the triangular flap that will remain.", sBodyText)
                        AppendListItem("Turn the placket through the slash box to the other side and press the seam allowances toward the slash opening.", sBodyText)
                        AppendListItem("Press the placket such that FOLD 6 is aligned with the opposite side of the slash box and FOLD 5 covers the stitching line of the slash box.", sBodyText)
                        AppendListItem("Stitch close to the edge of FOLD 5 from the sleeve hem to the top of the placket concealing the stitching line on the slash box.", sBodyText)
                        AppendListItem("Fold the tall section of the placket such that FOLD 1 covers the stitching line of the remaining side of the slash box.  The tall section is slightly wider than the shorter section underneath and so will cover the shorter section completely.", sBodyText)
                        AppendListItem("Topstitch the placket in place as shown catching the top seam allowance of the shorter section underneath.", sBodyText)
                        CreateNumberedList(sBodyText)
                        ' The three tailored pictures are placed in order after the list is
                        ' closed.
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketTailored1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketTailored2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketTailored3.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Bias Bound"
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("To reinforce the sleeve opening, machine stitch along the marking lines with small stitches.", sBodyText)
                        AppendListItem("Slash down the center of the opening to but not through the machine stitches.", sBodyText)
                        ' The same SetUnitTextPositions arguments are used in both binding items,
                        ' so the two quarter-width mentions are built the same way.
                        AppendListItem("With RIGHT side of bias binding to WRONG side of sleeve, align the reinforcement stitches along a " & SetUnitTextPositions("1/4", "0.6") & " seam allowance on the bias binding and stitch.", sBodyText)
                        AppendListItem("Turn under " & SetUnitTextPositions("1/4", "0.6") & " on the other long edge of the bias binding and stitch it over the seam on the RIGHT side.  ", sBodyText)
                        AppendListItem("Fold the bias binding in half and stitch diagonally across the upper end.", sBodyText)
                        AppendListItem("Press the front edge of the bias binding to the WRONG side of the sleeve and baste in place along the sleeve hemline.", sBodyText)
                        CreateNumberedList(sBodyText)
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketBiasBound1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketBiasBound2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case "Facing"
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Finish the top, left and right side of the facing, as desired.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin facing to sleeve matching stitching and slash lines and stitch in place with reinforcement stitches.", sBodyText)
                        AppendListItem("Slash through both layers along the slash line.", sBodyText)
                        AppendListItem("Turn the facing to the inside, press, and tack in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketFacing.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Any other placket text, including "No Placket", lands here and splits on the
                    ' cuff code.
                    Case Else
                        Select Case udtStyle.SleeveCuff
                            ' Cuff 2 repeats the "Facing" placket items and picture word for word,
                            ' so changes to one usually belong in the other too.
                            Case 2
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("Finish the top, left and right side of the facing, as desired.", sBodyText)
                                AppendListItem("With RIGHT sides together, pin facing to sleeve matching stitching and slash lines and stitch in place with reinforcement stitches.", sBodyText)
                                AppendListItem("Slash through both layers along the slash line.", sBodyText)
                                AppendListItem("Turn the facing to the inside, press, and tack in place.", sBodyText)
                                CreateNumberedList(sBodyText)
                                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketFacing.png"
                                PlaceImageWithCaptionAbove(sImageName, "")
                            Case Else

                                ' Every other cuff that reaches this point gets a rolled
                                ' clean-finish opening between the hem markings, with a single
                                ' picture.
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("To reinforce the sleeve seam line, stitch along the sleeve hemline between the rectangle markings with small stitches.", sBodyText)
                                AppendListItem("Clip the sleeve hem allowances to, but not through, the stitching at the circle markings.", sBodyText)
                                AppendListItem("Roll the seam allowance under twice between the clippings to enclose the raw edge and stitch in place along the fold.", sBodyText)
                                CreateNumberedList(sBodyText)
                                sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\PlacketCleanFinish.png"
                                PlaceImageWithCaptionAbove(sImageName, "")
                        End Select
                End Select
        End Select
    End Sub


End Module
