''' <summary>
''' Builds the sleeve, cuff, armhole and sleeve-hem sections of historic-garment guide sheets by
''' appending instruction markup to a caller-supplied string. Each Friend Sub is one or more
''' construction steps: it increments the shared giStepCounter, emits a divider and a title, appends
''' numbered or bulleted items between a list-start call and a list-close call, then places
''' illustration images. Wording and pictures are chosen from the global udtStyle enums and
''' udtStyleText strings, which are tested in a fixed order of precedence. HistoricSleeveGuideSheet
''' runs several of the other routines in sequence. The module-level title, image and style strings
''' are scratch values that each method overwrites.
''' </summary>
Module modGSHistoricSleeves

    ''' <summary>
    ''' Scratch strings used by every method in this module. Each method assigns them right before
    ''' use, so no value is meant to carry over from one call to the next. sImageName holds a single
    ''' picture path, and sImageName1 and sImageName2 hold the paths of a side-by-side pair.
    ''' </summary>
    Private sStepTitle As String = ""
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter and SetBulletListCounter call, so every list in
    ''' this module uses the same span and changing it affects every sleeve step at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    Private sSleeve As String = ""
    ''' <summary>
    ''' Holds UStyle with its spaces removed, which is then joined into an image file name. Only
    ''' HistoricPinnedOnSleevesSeams and HistoricChemiseSleeveGuideSheet set it, and each one sets
    ''' it before reading it.
    ''' </summary>
    Private sStyle As String = ""

#Region "HISTORIC Sleeve Guide Sheets"

    ''' <summary>
    ''' Emits up to three steps in sewing order. Sleeve markings come first, and only when
    ''' gbShirtSleeve is False. Next comes the sleeve-opening step for overlapped facing cuffs. Last
    ''' comes the "Sew Sleeves" step. The list text is chosen first by the UStyle name and then by
    ''' udtStyle.SleeveStyle, but the closing pictures are chosen by SleeveStyle alone. A style name
    ''' can therefore change the wording without changing which picture helper runs.
    ''' </summary>
    Friend Sub HistoricSleeveGuideSheet(ByRef sBodyText As String)
        'Insert html code to create a DorriNor Guide Sheet to sew a set in sleeve and cuffs
        'called from osGarmentSections.Sleeves

        'Audit 11/8/23
        'Test case with underarm dart

        If gbShirtSleeve = False Then SleeveMarkings(sBodyText)
        ' An overlapped facing cuff needs its sleeve opening finished before the sleeve is sewn.
        ' HistoricCleanFinishSleeveOpening takes its own step number, so it must run before the
        ' increment below to keep the numbers in order.
        Select Case udtStyle.SleeveCuff
            Case Constants.SleeveCuff.CuffedWithFacingOverlap
                HistoricCleanFinishSleeveOpening(sBodyText)
        End Select

        ' The counter is increased before InsertStepTitle is called. Every step method in this
        ' module uses that same order.
        giStepCounter += 1
        sStepTitle = "Sew Sleeves"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Surcote 3 has a cap sleeve as well as a long sleeve. The cap's labelled list is opened
        ' and closed inside this branch. The "Sew Sleeve" label then introduces the main list
        ' below, and both lists share one step number.
        Select Case udtStyleText.UStyle
            Case "Surcote 3"
                InsertStepLabel("Sew Cap Sleeve", sBodyText)
                ' This list is separate from the main list. It has its own SetListCounter and
                ' CreateNumberedList pair, so it is closed before the main list is opened.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch sleeve facings to sleeve along the bottom edge.", sBodyText)
                AppendListItem("Trim and clip the seam.", sBodyText)
                AppendListItem("Open the facing out and, with RIGHT sides together, match, pin, stitch, and trim the the underarm seams.", sBodyText)
                AppendListItem("Apply any desired seam finish and press the underarm seam.", sBodyText)
                AppendListItem("Turn the facing to the inside matching the facing sleeve cap with the fashion fabric sleeve cap.", sBodyText)
                AppendListItem("Baste the sleeve to the armhole as indicated below prior to inserting the long sleeve.  DO NOT trim armhole seam until long sleeve has been inserted.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Sew Sleeve", sBodyText)
        End Select

        ' Opens the main list. Every branch below only appends items, and the single
        ' CreateNumberedList after the selects closes the list. A branch that opened a list of its
        ' own would break this pairing.
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyleText.UStyle
            ' This style name is tested before SleeveStyle, so its wording applies whatever sleeve
            ' enum the style carries. It adds the back-to-front vertical seam items and then
            ' follows the same text as the gathered-sleeve branch.
            Case "17th Early Gown 1"
                AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                AppendListItem("Baste two rows of ease stitches between the front and back armhole markings (filled rectangle and filled circle).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                ' The underarm seam items are appended to this same open list, because the helper
                ' opens and closes no list of its own.
                Call HistoricSewSleeveUnderarmSeam(sBodyText)
                AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the front rectangle and back circle markings to the corresponding front and back armhole markings. Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
                AppendListItem("Stitch the sleeve into the armhole holding the fabric on both sides of the needle to catch the gathers properly.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
            Case Else
                ' Every other style is handled by its sleeve enum. Puffed, Poet_Shirt,
                ' Leg_Of_Mutton and Puffed_2 share the gathered wording, and the same four values
                ' choose the gathered pictures at the end of the method.
                Select Case udtStyle.SleeveStyle
                    Case Constants.Sleeve.Puffed, Constants.Sleeve.Poet_Shirt, Constants.Sleeve.Leg_Of_Mutton,
                         Constants.Sleeve.Puffed_2
                        ' The gathered text is eased between the filled rectangle and filled
                        ' circle markings. Each measurement is passed to SetUnitTextPositions as a
                        ' pair, such as 1/8 with 0.3, or 1/4 with 0.6 for the second stitching
                        ' row.
                        AppendListItem("Baste two rows of ease stitches between the front and back armhole markings (filled rectangle and filled circle).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                        Call HistoricSewSleeveUnderarmSeam(sBodyText)
                        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the front rectangle and back circle markings to the corresponding front and back armhole markings. Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
                        AppendListItem("Stitch the sleeve into the armhole holding the fabric on both sides of the needle to catch the gathers properly.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
                    ' Ruffled sleeves get a fold-and-press item and no underarm seam items. The
                    ' sleeve is basted into the armhole rather than stitched, and a note says the
                    ' gathers are optional.
                    Case Constants.Sleeve.Ruffled
                        AppendListItem("Fold sleeve WRONG sides together along foldline, matching sleeve cap center marks and press.", sBodyText)
                        AppendListItem("Baste two rows of ease stitches between the front and back armhole markings (filled rectangle and filled circle).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the front rectangle and back circle markings to the corresponding front and back armhole markings. Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
                        AppendListItem("<strong>NOTE:  </strong>  This sleeve can also be sewn in without gathers, if desired.", sBodyText)
                        AppendListItem("Baste the sleeve into the armhole holding the fabric on both sides of the needle to catch the gathers properly, if gathering the sleeve seam.", sBodyText)
                    ' Circular sleeves skip ease stitching and the underarm helper. They are
                    ' pinned seamline to seamline, and the hem item is included in this branch.
                    Case Constants.Sleeve.Circular
                        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the sleeve seam line with the armhole seamline.  Check the sleeve cap to be certain no puckers have formed.", sBodyText)
                        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                        AppendListItem("Trim the seam close to the stitching line.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
                        AppendListItem("Hem the sleeve as desired.", sBodyText)
                    ' Plain set-in sleeves are eased between the small empty circle markings
                    ' instead of being gathered. For example, a 19th Late Gown with any other
                    ' sleeve enum first gets the two overarm seam items, then the ease, underarm,
                    ' insertion, trimming and pressing items.
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "19th Late Gown"
                                AppendListItem("With RIGHT sides together, stitch the front and back sleeves sections together along the overarm seam.", sBodyText)
                                AppendListItem("Finish the seam allowances as desired.", sBodyText)
                        End Select
                        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                        Call HistoricSewSleeveUnderarmSeam(sBodyText)
                        ' This item tells the sewer not to pin the rectangle and circle markings,
                        ' because in this branch those markings fall within the eased part of the
                        ' cap.
                        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.   Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pin the sleeve to the bodice at the ease markings.  Do not pin the front rectangle and back circle markings as they are part of the sleeve cap ease.   Pull up the machine basting threads and ease the sleeve evenly, pinning as you go. Check the sleeve cap to be certain no puckers have formed.", sBodyText)
                        AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                        AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
                        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
                End Select
        End Select

        ' Closes the main list that was opened after the Surcote 3 check, whichever branch filled
        ' it.
        CreateNumberedList(sBodyText)

        ' The same four gathered enums used in the text branch choose the gathered pictures. Every
        ' other enum, including Ruffled and Circular, goes to the set-in picture helper, which has
        ' its own cases for those two.
        Select Case udtStyle.SleeveStyle
            Case Constants.Sleeve.Puffed, Constants.Sleeve.Poet_Shirt, Constants.Sleeve.Leg_Of_Mutton,
                 Constants.Sleeve.Puffed_2
                HistoricGatheredSleevePics(sBodyText)
            Case Else
                Call HistoricSetInSleevePics(sBodyText)
        End Select

    End Sub

    ''' <summary>
    ''' Gathered sleeve with a band. It builds one fixed list with gathering rows at the top and
    ''' bottom, then places the mantua sleeve picture and the gathered cap picture. As in the main
    ''' guide sheet, the opening step comes first for overlapped facing cuffs, so its step number
    ''' comes before "Sew Sleeves".
    ''' </summary>
    Friend Sub HistoricSewGatheredMantuaSleeve(ByRef sBodyText As String)
        'insert GuideSheet html to construct a set in gathered sleeve with sleeve band
        'called by osGarmentSections.Sleeves
        'Audit 11/8/23
        'Test Case  17The Century Gown 1

        Select Case udtStyle.SleeveCuff
            Case Constants.SleeveCuff.CuffedWithFacingOverlap
                HistoricCleanFinishSleeveOpening(sBodyText)
        End Select

        giStepCounter += 1
        sStepTitle = "Sew Sleeves"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The items are not chosen by style, so every caller gets the same seven steps.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste two rows of ease stitches along the top and bottom of the sleeve as shown.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the underarm seams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
        AppendListItem("Stitch the sleeve into the armhole holding the fabric on both sides of the needle to catch the gathers properly.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
        AppendListItem("Trim the seam close to the stitching line below the circle markings.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Image paths are udtImagePath.GuideSheets followed by a relative path. The picture calls
        ' take only a path and a caption, not sBodyText.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\GatheredMantuaSleeve.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Bound armhole step. The only branch is the first item: a 16th Empire Gown staystitches the
    ''' fashion fabric and lining together, while every other style staystitches the armhole alone.
    ''' All later items are the same for every style.
    ''' </summary>
    Friend Sub HistoricBoundArmholes(ByRef sBodyText As String)
        'add html to sBodyText to construct a bound armhole
        'called by osGarmentSections.Sleeves
        'audit 11th century tunic
        'Test Case 11th century tunic

        giStepCounter += 1
        sStepTitle = "Armhole Binding"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "16th Empire Gown"
                AppendListItem("Match the raw edges of the fashion fabric and lining around the armhole and staystitch the armhole seam through the fashion fabric and lining.", sBodyText)
            Case Else
                AppendListItem("Staystitch the armhole seam.", sBodyText)
        End Select

        ' The facing is seamed into a ring and pressed in half before it is pinned. Its seam is
        ' then matched to the garment side seam.
        AppendListItem("With RIGHT sides together, fold the armhole facing in half matching the short ends and stitch the short ends.", sBodyText)
        AppendListItem("Trim the seam allowances and press.", sBodyText)
        AppendListItem("With WRONG sides together, fold the armhole facing in half lengthwise matching the long raw edges and press.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the armhole facing to the armhole matching the facing seam to the garment sideseam.", sBodyText)
        AppendListItem("Stitch the facing to the armhole.", sBodyText)
        AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)
        AppendListItem("Turn the armhole facing to the inside and stitch in place.  The facing can be slip stitched, blind stitched or top stitches, as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SLEEVES\BoundArmholes.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Appends underarm seam items to the list the caller has already opened. It increments no
    ''' counter and emits no title, so it must be called between SetListCounter and
    ''' CreateNumberedList, as the three calls in HistoricSleeveGuideSheet are. SleeveSeam is
    ''' checked first. The cuff type decides the wording only when SleeveSeam is none of Dart,
    ''' Dart_Tapered or Shaped.
    ''' </summary>
    Friend Sub HistoricSewSleeveUnderarmSeam(ByRef sBodyText As String)
        'start with step 1
        'Audit 11/8/23
        'Test case 15th late gown ruffles
        Select Case udtStyle.SleeveSeam
            ' The dart items come before the fold items, so the dart is stitched while the sleeve
            ' is still flat.
            Case Constants.SleeveSeam.Dart
                AppendListItem("Fold and stitch the elbow dart and press down.", sBodyText)
                AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
                AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
                AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
            Case Constants.SleeveSeam.Dart_Tapered
                AppendListItem("Fold and stitch the wrist dart along the seam line.", sBodyText)
                AppendListItem("Apply desired seam finish and press dart seam towards back underarm.", sBodyText)
                AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
                AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
                AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
            ' A shaped seam pivots at the elbow point, which is why this branch has no dart item.
            Case Constants.SleeveSeam.Shaped
                AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
                AppendListItem("Stitch the underarm seam along the seam line pivoting at the elbow point.", sBodyText)
                AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
            Case Else
                ' With a plain seam, the cuff type decides the wording. A heavy-fabric hem facing
                ' is opened out and sewn through. A faced cuff is sewn through and then turned
                ' inside. Any other cuff gets the three basic items.
                Select Case udtStyle.SleeveCuff
                    Case Constants.SleeveCuff.InsideFacingHeavyFabric
                        AppendListItem("Open out the sleeve hem facing and with RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines and the facing seam lines.", sBodyText)
                        AppendListItem("Stitch the underarm seam along the seam line down through the facing.", sBodyText)
                        AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
                        AppendListItem("Press the hem facing back in place.  The facing can be slip stitched, blind stitched or top stitched, as desired.", sBodyText)
                    Case Constants.SleeveCuff.CuffedWithFacing
                        AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
                        AppendListItem("Stitch the underarm seam along the seam line down through the cuff.", sBodyText)
                        AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
                        AppendListItem("Turn the cuff facing to the inside and stitch the folded edge to the seam line.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
                        AppendListItem("Stitch the underarm seam along the seam line.", sBodyText)
                        AppendListItem("Apply desired seam finish and press the underarm seam flat.", sBodyText)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sleeve cuff step. WeltLike cuffs are passed to BoundSleeveHem, and the method returns before
    ''' the step counter is touched, so BoundSleeveHem handles any numbering for that case. For
    ''' other cuffs, a hem shape of "Gathered" adds basting items at the start of the list and a
    ''' pull-up item inside each branch that pins the cuff to the sleeve.
    ''' </summary>
    Friend Sub HistoricSewSleeveCuffs(ByRef sBodyText As String)
        'called by from osGarmentSections.Finish Sleeve Hems
        'audit 11/8/23
        Select Case udtStyle.SleeveCuff
            Case Constants.SleeveCuff.WeltLike
                BoundSleeveHem(sBodyText)
                Exit Sub
        End Select

        giStepCounter += 1
        sStepTitle = "Sleeve Cuff"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The fur note is emitted before the list is opened, so it appears for every cuff type
        ' except WeltLike.
        InsertNote("If using fur, review the section in the Handbook on cutting and sewing fur.  Prepare the cuffs as directed in the Handbook.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' SleeveHemShape is compared as exact text. Any value other than "Gathered" skips these
        ' basting items and the pull-up items in the branches below.
        Select Case udtStyleText.SleeveHemShape
            Case "Gathered"
                AppendListItem("<strong>NOTE:  </strong>  The sleeve hem can be gathered or pleated to the cuff, as desired.", sBodyText)
                AppendListItem("To gather the sleeve hem to the cuff, stitch two of basting stitches along the sleeve hem seamline.", sBodyText)
                AppendListItem("Omit the basting stitches if you plan to pleat the sleeve hem.", sBodyText)
        End Select


        ' Cuff types not listed here add no items. If the hem shape is also not "Gathered", the
        ' list is closed without any items from this method.
        Select Case udtStyle.SleeveCuff
            Case Constants.SleeveCuff.CuffedWithFacing
                AppendListItem("Apply interfacing to the WRONG side of the cuff facing as shown. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.  OMIT this step if using fur.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the cuff to the cuff facing along one long seamline.", sBodyText)
                AppendListItem("Trim and press the seam allowances open.", sBodyText)
                AppendListItem("Clean finish one long side.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve along the sleeve hemline seam.", sBodyText)
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                End Select
                AppendListItem("Stitch the cuff in place.", sBodyText)
                AppendListItem("Apply desired seam finish and press both seam allowances toward cuff.", sBodyText)
            ' In the overlapped cuff, one facing edge is pressed under before stitching and left
            ' open. That pressed edge is slip stitched over the seam as the last item. The button
            ' overlap is matched to the back edge of the sleeve opening.
            Case Constants.SleeveCuff.CuffedWithFacingOverlap
                AppendListItem("Apply interfacing to the WRONG side of the cuff facing as shown. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.  OMIT this step if using fur.", sBodyText)
                AppendListItem("Press under seam allowance on one sleeve edge of the cuff facing and trim to 1/4 inch.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch facing to cuff, leaving the sleeve edge open.", sBodyText)
                AppendListItem("Trim the seam allowances, clip any curves or corners, and mitre the points.", sBodyText)
                AppendListItem("Turn the cuff right side out and press.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve making certain to keep the fold of the cuff facing separated.", sBodyText)
                AppendListItem("The button overlap marking should be matched to the back edge of the sleeve opening (edge closest to back underarm seam).", sBodyText)
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                End Select
                AppendListItem("Stitch the cuff in place.", sBodyText)
                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                AppendListItem("Slip stitch pressed edge of cuff facing over seam and press.", sBodyText)
            ' Both mitred variants use the same text. The cuff and its facing are each sewn into a
            ' ring and joined along the outer edge. The cuff is then attached to the WRONG side of
            ' the sleeve and folded outward.
            Case Constants.SleeveCuff.CuffedWithFacingDoubleMitered, Constants.SleeveCuff.CuffedWithFacingSingleMitered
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
            ' An unfaced cuff is edge-finished first, because it has no facing to hide a raw outer
            ' edge.
            Case Constants.SleeveCuff.CuffedNoFacing
                AppendListItem("Clean finish or hem the outside edge as desired.  This cuff can be lined, if desired.  Instructions for lining are not shown.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the sleeve to cuff.", sBodyText)
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        AppendListItem("Pull up machine basting on sleeve to fit cuff and pin.", sBodyText)
                End Select
                AppendListItem("Pin the cuff to the sleeve and stitch in place.", sBodyText)
                AppendListItem("Trim the seam allowances and press both toward cuff.", sBodyText)
                AppendListItem("Apply desired seam finish and press.", sBodyText)
            ' Ruffle cuffs gather the cuff rather than the sleeve, so this branch has its own
            ' basting items and no pull-up item tied to the hem shape.
            Case Constants.SleeveCuff.RuffleAtHem
                AppendListItem("With RIGHT sides together, fold the cuff in half matching the short ends and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish and press.", sBodyText)
                AppendListItem("Open out the cuff and, with WRONG sides together, fold the cuff in half lengthwise matching the long edges and press.", sBodyText)
                AppendListItem("Baste two rows of ease stitches along the seam line.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the cuff to the sleeve matching the sleeve underarm seam to the ruffle seam.", sBodyText)
                AppendListItem("Pull the basting stitches to gather the cuff, pin in place and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam allowances toward the sleeve.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)
        ' The pictures are placed by SleeveCuffPics after the list is closed.
        SleeveCuffPics(sBodyText)

    End Sub

    ''' <summary>
    ''' Chooses the set-in sleeve pictures. Surcote 3 gets its full cap picture first. SleeveStyle
    ''' then decides the rest: Mock_Two_Piece and YokedHouppelande have fixed picture sets, and
    ''' every other style shows the SleeveEase picture beside a second picture chosen by a cascade,
    ''' followed by the set-in cap picture.
    ''' </summary>
    Friend Sub HistoricSetInSleevePics(ByRef sBodyText As String)
        'called by HistoricSetInSleeveGuideSheet
        'audit 11/8/23
        'Audit Surcote 3 okay, Kirtle, gathered, poet mantua
        Select Case udtStyleText.UStyle
            Case "Surcote 3"
                sImageName = udtImagePath.GuideSheets & "SLEEVES\FullCapSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
            Case Else
                'do nothing
        End Select
        Select Case udtStyle.SleeveStyle
            Case Constants.Sleeve.Mock_Two_Piece
                Select Case udtStyle.SleeveCuff
                    ' A heavy-fabric hem facing gets the kirtle facing picture, then the mock
                    ' two-piece ease picture paired with the cap picture. Other cuffs get two
                    ' single pictures instead.
                    Case Constants.SleeveCuff.InsideFacingHeavyFabric
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFacingKirtle.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName1 = udtImagePath.GuideSheets & "SLEEVES\SleeveEaseMockTwoPc.png"
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\MockTwoPcSleeves.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
            ' Yoked houppelande sleeves use the shaped sleeve picture from the historic folder,
            ' followed by the common set-in cap picture.
            Case Constants.Sleeve.YokedHouppelande
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\ShapedSleeves.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' The second picture is chosen in this order: a Ruffled or Circular enum, then the
                ' UStyle name, then a Shaped seam, then a heavy-fabric hem facing, then the
                ' "Period Sleeve" text, and otherwise the tapered seam. For example, Surcote 3
                ' with a plain enum gets FullCapSleeves, then SleeveEase beside CapSleeves, then
                ' SleeveCapSetIn.
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
                Select Case udtStyle.SleeveStyle
                    Case Constants.Sleeve.Mock_Two_Piece
                        sImageName2 = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\15thHouppelandeSleeves.png"
                    Case Constants.Sleeve.Ruffled
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\RuffleSleeves.png"
                    Case Constants.Sleeve.Circular
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveCapCircle.png"
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "17th Early Gown 1"
                                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\17thEarlyGownSleeve.png"
                            Case "15th Late Gown"
                                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\15thLateGownSleeves.png"
                            Case "Surcote 3"
                                sImageName2 = udtImagePath.GuideSheets & "SLEEVES\CapSleeves.png"
                            Case Else
                                ' The seam type is tested before the cuff type, so a shaped seam
                                ' with a heavy-fabric facing shows the flared seam picture.
                                If udtStyle.SleeveSeam = Constants.SleeveSeam.Shaped Then
                                    sImageName2 = udtImagePath.GuideSheets & "SLEEVES\FlaredSleeveSeam.png"
                                Else
                                    Select Case udtStyle.SleeveCuff
                                        Case Constants.SleeveCuff.InsideFacingHeavyFabric
                                            sImageName2 = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFacing.png"
                                        Case Else
                                            Select Case udtStyleText.SleeveStyle
                                                Case "Period Sleeve"
                                                    sImageName2 = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\KirtleSleeves.png"
                                                Case Else
                                                    sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamTapered.png"
                                            End Select
                                    End Select
                                End If
                        End Select
                End Select
                ' Every path through the cascade assigns sImageName2, so the pair never reuses a
                ' path left over from an earlier call.
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the gathered sleeve pictures. Two style names get their own style picture. Other
    ''' styles pair SleeveEase with a seam picture chosen by cuff type. Every path ends with the
    ''' gathered cap picture, just as the set-in helper ends with the set-in cap picture.
    ''' </summary>
    Friend Sub HistoricGatheredSleevePics(ByRef sBodyText As String)
        'called from HistoricSewSleeveGuideSheet
        'Audit 11/8/23 Witches Costume sleeve (perm) & 19th mid gown 1 (Band)
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 1"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\17thEarlyGown1Sleeve.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "19th Mid Gown 1"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\HistoricPuffSleeve.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                sImageName1 = udtImagePath.GuideSheets & "SLEEVES\SleeveEase.png"
                ' Only the heavy-fabric facing and the faced cuff have their own seam pictures.
                ' All other cuffs fall back to the tapered seam picture.
                Select Case udtStyle.SleeveCuff
                    Case Constants.SleeveCuff.InsideFacingHeavyFabric
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\CUFFS\SleeveHemFacing.png"
                    Case Constants.SleeveCuff.CuffedWithFacing
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\CUFFS\HistoricCuffedSleeveSeam.png"
                    Case Else
                        sImageName2 = udtImagePath.GuideSheets & "SLEEVES\SleeveSeamTapered.png"
                End Select
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapGathered.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

    ''' <summary>
    ''' Sleeve opening step for overlapped facing cuffs. The three sleeve builders in this module
    ''' call it before emitting their own title, so its number comes before theirs. The items must
    ''' stay in this order: the reinforcing stitches give the clips a line to stop at, and the
    ''' roll-under is done between those clips.
    ''' </summary>
    Friend Sub HistoricCleanFinishSleeveOpening(ByRef sBodyText As String)
        'insert Guidesheet code to construct a clean finished sleeve lower opening
        'called by osGarmentSections.Sleeves
        'audit 11th century tunic
        giStepCounter += 1
        sStepTitle = "Sleeve Opening"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("To reinforce the sleeve seam line, stitch along the sleeve hemline between the rectangle markings with small stitches.", sBodyText)
        AppendListItem("Clip the sleeve hem allowances to, but not through, the stitching at the circle markings.", sBodyText)
        AppendListItem("Roll the seam allowance under twice between the clippings to enclose the raw edge and stitch in place along the fold.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SLEEVES\Cuffs\PlacketCleanFinish.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Cut-out sleeves. Two labelled lists share a single step number, and each has its own
    ''' SetListCounter and CreateNumberedList pair. The two pictures follow both lists, separated by
    ''' a divider.
    ''' </summary>
    Friend Sub HistoricSewCutOutSleeve1(ByRef sBodyText As String)
        'insert html code to construct sleeves with cut outs and petticoat sleeves
        'called by osGarmentSections.Sleeves

        giStepCounter += 1
        sStepTitle = "Sleeve"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Sew the Cut Out Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Interfacing goes on before any stitching, so the eyelets attached in the second list
        ' have backing on both the sleeves and the bodice.
        AppendListItem("Cut small rectangles of iron on interfacing slightly larger than eyelets and iron on over each eyelet marking on both the sleeves and linings and the front and back bodice sections as shown.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the cut out facing.", sBodyText)
        AppendListItem("With RIGHT sides together, position the cut out facing over each cut out on the lower sleeve and lower sleeve lining.", sBodyText)
        AppendListItem("Stitch the facing to the sleeve and sleeve lining around the cut outs as shown.", sBodyText)
        AppendListItem("Trim the inside of the cut out to " & SetUnitTextPositions("1/4", "0.6") & " and clip around the curves to the stitching as shown", sBodyText)
        AppendListItem("Turn the facings to the inside and press.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The second list lines and closes each upper and lower section separately. The sections
        ' are only tied to each other and to the bodice in the last items.
        InsertStepLabel("Lining the Upper and Lower Sleeves", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together fold each upper and lower sleeve section and each upper and lower lining section in half matching the underarm seams.", sBodyText)
        AppendListItem("Stitch each underarm seam from the bottom to the top of the seam.", sBodyText)
        AppendListItem("Trim the seam and press open.", sBodyText)
        AppendListItem("Turn the upper and lower sleeve sections RIGHT side out.", sBodyText)
        AppendListItem("With RIGHT sides together, insert each upper and lower sleeve section inside the upper and lower sleeve lining sections matching the top and bottom seamlines.", sBodyText)
        AppendListItem("Stitch around the top and bottom seam lines leaving an opening in the bottom for turning the sections right side out.", sBodyText)
        AppendListItem("Trim the seam allowances and turn each section right side out through the opening.", sBodyText)
        AppendListItem("Turn the upper and lower sleeve sections right side out and press.", sBodyText)
        AppendListItem("Slip stitch the openings closed.", sBodyText)
        AppendListItem("Position the lining cut out over the lower sleeve cut out and pin around the cut out.", sBodyText)
        AppendListItem("Stitch the lining to the sleeve cut out around the opening.", sBodyText)
        AppendListItem("Attach eyelets though the sleeve and lining fabric at each eyelet marking.", sBodyText)
        AppendListItem("Attach eyelets on the bodice armholes where marked.", sBodyText)
        AppendListItem("Tie the upper and lower sleeves together and tie the sleeves onto the bodice through the eyelets.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\CutOutSleeve11.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\CutOutSleeve12.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Two-piece houppelande sleeve. The false undersleeve is made in the first list because its
    ''' top seamline is pinned into the lower sleeve in the second list.
    ''' </summary>
    Friend Sub HistoricSewTwoPcHouppelandeSleeve(ByRef sBodyText As String)
        'insert html code to construct a two piece kirtle sleeve
        'called by osGarmentSections.Sleeves

        giStepCounter += 1
        sStepTitle = "Sew Sleeve"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make False Undersleeve", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut small rectangles of iron on interfacing slightly larger than eyelets and iron on over each eyelet marking on both the sleeves and linings and the front and back bodice sections as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing to the false undersleeve leaving the top seam line open as shown.", sBodyText)
        AppendListItem("Trim the seams and turn the sleeve right side out and press.", sBodyText)
        AppendListItem("Attach eyelets or gromments or make worked buttonholes at the circle markings.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Complete the Sleeve", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the two lower sleeve sections together and stitch around the hemline as shown.", sBodyText)
        AppendListItem("Trim the seams and turn the lower sleeves right side out and press.", sBodyText)
        AppendListItem("With the RIGHT side of the false undersleeve against the WRONG side of the lower sleeve, pin the top seamline of the false undersleeve to the top seamline of the lower sleeve.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the upper sleeve to the lower sleeve along the seamline as shown and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam allowances down toward the lower sleeve.", sBodyText)
        ' The underarm seam is sewn after the false undersleeve has been pinned in, which is why
        ' this item warns against catching it.
        AppendListItem("With RIGHT sides together, fold the sleeve in half matching the underarm seams and stitch being careful not to catch the false undersleeve.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.  A flat felled seam finish would work best for this sleeve.  See the Handbook for instructions.", sBodyText)
        AppendListItem("Insert ties in the eyelets of the false undersleeve to complete the sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\TwoPcHouppelandeSleeve.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Hanging sleeve. It is sewn to the BACK armhole only, and its list ends with an instruction
    ''' to leave the seam untrimmed until a sleeve has been inserted.
    ''' </summary>
    Friend Sub HistoricSewHangingSleeve(ByRef sBodyText As String)
        'insert html code to construct a hanging sleeve
        'called by osGarmentSections.Sleeves

        giStepCounter += 1
        sStepTitle = "Sew Hanging Sleeve"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the hanging sleeve lining to the hanging sleeve around the three sides as shown leaving the top of the sleeve open.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the sleeve right side out and press.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along the top seamline of the hanging sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        ' The filled circle is matched to the shoulder seam and the filled rectangle to the side
        ' seam. The gathers therefore fall only across the back armhole.
        AppendListItem("With RIGHT sides together, pin the hanging sleeve into the bodice BACK armhole matching the filled circle marking with the bodice shoulder seam and matching the filled rectangle marking with the bodice sideseam.", sBodyText)
        AppendListItem("Pull up the basting stitches to gather the hanging sleeve matching the raw edges of the top of the sleeve with the bodice BACK armhole.  The hanging sleeve does not sew to the bodice front armhole.", sBodyText)
        AppendListItem("Stitch the hanging sleeve to the bodice back armhole along the seamline.", sBodyText)
        AppendListItem("DO NOT trim the seam allowances until after the sleeve has been inserted.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\HangingSleeve.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Surcote 4. The epaulettes are made and stitched to the armhole in the first list, before the
    ''' sleeves are made and attached in the second. Three captioned pictures follow, and these are
    ''' the only non-blank captions in this module.
    ''' </summary>
    Friend Sub HistoricSewSurcote4Sleeves(ByRef sBodyText As String)
        'insert GuideSheet html to make and attach sections Surcote 4
        'called from osGarmentSections.Sleeves

        giStepCounter += 1
        sStepTitle = "Sew Sleeve Epaulettes"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make Epaulettes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the epaulette facing to the epaulettes around markings as shown.", sBodyText)
        AppendListItem("Trim and clip the seams and slash just to the seamline.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("Starting at the shoulder seam stitch the longest section to the sleeve armhole.", sBodyText)
        ' The shoulder section is the longest. Shorter pieces are added on each side of it, and
        ' the design decides how many.
        AppendListItem("Stitch each remaining section along the armhole on each side of the shoulder section with progressively shorter pieces or as desired for the design.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make and Attach Sleeves", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front sleeve to the back sleeve along the underarm seam as shown.", sBodyText)
        AppendListItem("Trim the seam allowances and press open.", sBodyText)
        AppendListItem("Repeat for the lining.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining to the sleeve along the front seam and hem, as shown.", sBodyText)
        AppendListItem("Trim the seams and turn the sleeves right side out and press matching the upper raw edges.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sleeve to the armhole matching the underarm seams and top of the sleeve with the shoulder seam and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press all toward the sleeve.", sBodyText)
        AppendListItem("Attach hooks or buttons and loops along the sleeve front seams as desired for the style.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Surcote4Sleeve1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Epaulettes")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Surcote4Sleeve2.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Sleeves")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Surcote4Sleeve3.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Sleeves")
    End Sub

    ''' <summary>
    ''' Sewn-on sleeves. Two bulleted items use SetBulletListCounter, AppendBulletItem and
    ''' CreateBulletList, the bullet version of the numbered trio. The two kinds of call are not
    ''' mixed within one list.
    ''' </summary>
    Friend Sub HistoricSewnOnSleevesSeams(ByRef sBodyText As String)
        'called from osGarmentSections.Sleeves
        'audit 11/8/23  okay as written

        giStepCounter += 1
        sStepTitle = "Sew Sleeve Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("With RIGHT sides together, stitch the sleeves to the front and back along the armhole seams.", sBodyText)
        AppendBulletItem("Finish the seam allowances as desired.", sBodyText)
        CreateBulletList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\StraightSleeveSeams.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Pinned-on sleeves. Spaces are removed from the style text and the sleeve text so they can be
    ''' joined into a file name. For example, UStyle "Surcote Tunic 2" with SleeveStyle "Sleeve 4"
    ''' gives MakeSurcoteTunic2Sleeve4.png. Only a SleeveStyle of exactly "Sleeve 4" adds the
    ''' arm-opening facing items and the extra facing picture.
    ''' </summary>
    Friend Sub HistoricPinnedOnSleevesSeams(ByRef sBodyText As String)
        'insert html code to construct sleeve seams with optional arm openings(sleeve 4, 5 & 6 )
        'called from osGarmentSections.Sleeves
        'audit 5th century tunic
        'Test Surcote Tunic 2 1746 & 7th century tunic for optional arm openings

        Dim sSleeveStyle As String = ""

        ' A start of 1 and a count of -1 replace every space, and the binary compare matches only
        ' the plain space character.
        sStyle = Replace(udtStyleText.UStyle, " ", "", 1, -1, CompareMethod.Binary)
        sSleeveStyle = Replace(udtStyleText.SleeveStyle, " ", "", 1, -1, CompareMethod.Binary)
        giStepCounter += 1
        sStepTitle = "Pinned On Sleeves"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front sleeve to the back sleeve along the overarm and underarm seams, as shown.", sBodyText)
        ' The facing items sit between the seam item and the finishing items, so the optional
        ' opening is made before the seam allowances are finished.
        If udtStyleText.SleeveStyle = "Sleeve 4" Then
            AppendListItem("To create the optional arm opening, open out the shoulder seams before sewing the underarm seams.", sBodyText)
            AppendListItem("To create a facing, cut two rectangles of fabric " & SetUnitTextPositions("6", "15") & " x " & SetUnitTextPositions("3", "8") & ".", sBodyText)
            AppendListItem("Clean finish or serge the raw edges on all four sides of the facings.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the rectangle facing over the markings on the shoulder seam.", sBodyText)
            AppendListItem("Stitch around the marked rectangle.", sBodyText)
            AppendListItem("Slash along the center line and diagonally into each corner.", sBodyText)
            AppendListItem("Turn the facing to the inside, press and top stitch to secure.", sBodyText)
        End If
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the front and back garment and sleeve armholes.", sBodyText)
        AppendListItem("Sleeves can be pinned to the garment or eyelets can be attached and sleeves can be laced on.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The file name is built rather than looked up, so every style and sleeve pair that
        ' reaches here needs a matching picture under HISTORIC\SLEEVES.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Make" & sStyle & sSleeveStyle & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\SleevesPinnedOn.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' This repeats the same exact "Sleeve 4" test used for the text, so the facing picture
        ' appears only when the facing items were written.
        If udtStyleText.SleeveStyle = "Sleeve 4" Then
            InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Sleeve4Facing.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    ''' 11th Century Gown sleeve. The sleeve is gathered onto twill tape along four marked lines
    ''' before the cap is gathered into the armhole. The title is set before the counter is
    ''' increased here, which changes nothing because the title is a fixed string.
    ''' </summary>
    Friend Sub HistoricSewSleeve5(ByRef sBodyText As String)
        'insert GuideSheet html to construct 11th Century Gown sleeves
        'called from osHistoric.SewHistoricSleeve
        'audit 11th century gown sleeves - okay

        sStepTitle = "Sew Sleeve"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, pin two sleeves sections together and stitch along the overarm seam.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press the seams.", sBodyText)
        ' The basting covers both the four tape lines and the sleeve cap, so the cap gathers used
        ' in the later items are already in place.
        AppendListItem("Open out the sleeve and stitch two rows of basting along each of the 4 marking lines and along the sleeve cap, as shown", sBodyText)
        AppendListItem("Pin one piece of twill tape along each of the four marked basting lines and pull up the basting to gather.", sBodyText)
        AppendListItem("Distribute the fullness evenly along the twill tape and pin.", sBodyText)
        AppendListItem("Stitch close to each edge of the twill tape to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the sleeve cap to the front and back armhole matching the marking symbols.", sBodyText)
        AppendListItem("Pull up the basting to gather and distribute the fullness evenly.", sBodyText)
        AppendListItem("Pin and stitch the sleeve to the garment between the front and back armhole markings.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Make11thGownSleeve5.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Front slit facing. Slashing comes only after the reinforcement stitching, because that
    ''' stitching is what stops the slash at the point.
    ''' </summary>
    Friend Sub HistoricSewSurcoteSleeveFacing(ByRef sBodyText As String)
        'insert GuideSheet html to construct 11th Century Gown sleeve facing
        'called from osGarmentSections.Sleeves
        'audit Surcote 2 Sleeve 8 - okay

        sStepTitle = "Sew Sleeve Facing"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of both facing sections.", sBodyText)
        AppendListItem("Clean finish the two long sides and one short side.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the facings to the garment front matching the marked center of the facing with the line marked on the garment front.", sBodyText)
        AppendListItem("Stitch along the markings with reinforcement stitches.", sBodyText)
        AppendListItem("Slash through all layers along the center line to but not through the point.", sBodyText)
        AppendListItem("Turn the facing to the inside of the garment and press.", sBodyText)
        AppendListItem("Topstitch around the opening or otherwise tack the facing in place.", sBodyText)
        AppendListItem("Attach buttons and buttonholes, eyelets for lacing or other desired closures.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\Surcote2SleeveFacing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Hems the sleeves and the garment together in one step. It uses the same HemCleanFinish
    ''' picture as HistoricCleanFinishSleeveHem.
    ''' </summary>
    Friend Sub HistoricCleanFinishSleeveAndHem(ByRef sBodyText As String)
        'insert GuideSheet html to hem the sleeves and garment and clean finish the bottom with seam tape
        'called from osGarmentSections.Hems
        'test  surcote tunic 2/kirtle 3
        sStepTitle = "Hem Sleeves and Garment"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Folding up half the hem allowance and then folding again encloses the raw edge before it
        ' is stitched.
        AppendListItem("Clean finish the sleeve hem and garment hem or apply bias binding or decorative serging.", sBodyText)
        AppendListItem("To clean finish, fold up 1/2 the hem allowance and press.", sBodyText)
        AppendListItem("Fold up again, press and stitch close to the folded edge.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemCleanFinish.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Sleeve-only clean hem, written as colour-coded arrow bullets. The colours blue, red and
    ''' green are passed to AppendBulletItemArrow as plain strings.
    ''' </summary>
    Friend Sub HistoricCleanFinishSleeveHem(ByRef sBodyText As String)
        'insert GuideSheet html to hem the sleeves with clean finish
        'called by osGarmentSections.SleeveHemAdjustment
        'special case

        sStepTitle = "Finish Sleeve Hem"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItemArrow("blue", "If the fabric is bulky, trim the seam allowances prior to turning up the hem.  Serging the raw edges can also be done to eliminate bulk.", sBodyText)
        AppendBulletItemArrow("red", "Fold up 1/2 the hem allowance and press.", sBodyText)
        AppendBulletItemArrow("green", "Fold up again, press and stitch close to the folded edge.", sBodyText)
        CreateBulletList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HEMLINES\HemCleanFinish.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Optional gusset step. The second picture name has two variable parts. A HemlineSweep of 2
    ''' gives Flared and any other value gives Straight. Mock_Two_Piece or a UStyle of "Classic
    ''' Chemise" appends Sleeve. For example, Classic Chemise with sweep 2 gives
    ''' MakeDolmanFlaredGussetSleeve.png, while sweep 1 on another non-Mock style gives
    ''' MakeDolmanStraightGusset.png.
    ''' </summary>
    Friend Sub HistoricSewSleeveGusset(ByRef sBodyText As String)
        'insert GuideSheet html code to construct and insert sleeve gusset
        'called by osHistoric.SewHistoricSleeve
        'special case
        'Test Case 11th century tunic

        Dim sSleeveShapeText As String = ""
        Dim sSleeveStyleText As String = ""

        giStepCounter += 1
        sStepTitle = "Sew Gusset - OPTIONAL"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The reinforcement stitches come first so the clip at the underarm and side seam
        ' intersection has stitching to stop at.
        AppendListItem("Stitch reinforcement stitches along the underam and sideseams " & SetUnitTextPositions("1", "2.5") & " longer than the side of the gusset.", sBodyText)
        AppendListItem("Clip the underarm/sideseam intersection just to the reinforcement stitches.", sBodyText)
        AppendListItem("With RIGHT sides together, pin one side of the gusset to the underarm seam and one side of the gusset to the sideseam matching the point of the gusset to the underarm/sideseam intersection.", sBodyText)
        AppendListItem("Stitch the gusset along the underarm and sideseam pivoting at the clip.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Only the value 2 selects Flared. Any other value, including zero, selects Straight.
        If udtStyle.HemlineSweep = 2 Then
            sSleeveShapeText = "Flared"
        Else
            sSleeveShapeText = "Straight"
        End If
        ' Either test alone adds the suffix, and the second test never clears it. Both locals
        ' start fresh on each call, so a suffix from an earlier call cannot carry over.
        If udtStyle.SleeveStyle = Constants.Sleeve.Mock_Two_Piece Then sSleeveStyleText = "Sleeve"
        Select Case udtStyleText.UStyle
            Case "Classic Chemise"
                sSleeveStyleText = "Sleeve"
        End Select
        sImageName1 = udtImagePath.GuideSheets & "HISTORIC\GENERAL\MakeGusset.png"
        sImageName2 = udtImagePath.GuideSheets & "HISTORIC\GENERAL\MakeDolman" & sSleeveShapeText & "Gusset" & sSleeveStyleText & ".png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    ''' <summary>
    ''' Chemise sleeve step. The title uses the sleeve style text, so a SleeveStyle of "Gathered"
    ''' gives "Sew Gathered Sleeve". The picture name starts from UStyle without spaces and gains
    ''' "Gathered" only in the gathered branch. For example, "Classic Chemise" with "Gathered" gives
    ''' ClassicChemiseGatheredSleeveSeams.png.
    ''' </summary>
    Friend Sub HistoricChemiseSleeveGuideSheet(ByRef sBodyText As String)
        'insert html code to construct and attach simple sleeves to a historic chemise
        'called by osGarmentSections.Sleeves
        'audit 11/8/23  Roman Tunic, Camise (chemises) (part of Saxon Gown, Magyar Sam't Gown)
        '11th century - basic
        '12th cen Sam't
        '12th cen Camise
        '13th peasant chemise
        '14th Von Kuefstein Chemise
        '14th Von Kuefstein Sam't
        '19th Chemise

        sStyle = Replace(udtStyleText.UStyle, " ", "", 1, -1, CompareMethod.Binary)
        ' Overlapped facing cuffs get their opening step first, so its number comes before this
        ' sleeve step's number.
        Select Case udtStyle.SleeveCuff
            Case Constants.SleeveCuff.CuffedWithFacingOverlap
                HistoricCleanFinishSleeveOpening(sBodyText)
        End Select
        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.SleeveStyle & " Sleeve"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Raglan Chemise is tested before the sleeve style, so it gets the single raglan item and
        ' never the Gathered suffix, whatever its SleeveStyle text.
        Select Case udtStyleText.UStyle
            Case "Raglan Chemise"
                AppendListItem("With RIGHT sides together, pin the sleeves to the garment front and back and stitch as shown.", sBodyText)
            Case Else
                Select Case udtStyleText.SleeveStyle
                    Case "Gathered"
                        ' The suffix is added to the file-name base here, before sStyle is read
                        ' for the picture path below.
                        sStyle += "Gathered"
                        AppendListItem("Baste two rows of ease stitches between the front and back armhole markings (filled rectangle and filled circle).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the sleeve matching the marking symbols. Pull up the machine basting threads and gather the sleeve evenly, pinning as you go.", sBodyText)
                        AppendListItem("Stitch the sleeve holding the fabric on both sides of the needle to catch the gathers properly.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                        AppendListItem("Stitch between the marking symbols ONLY as shown backstitching at each end.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, pin the sleeve to the garment matching the marking symbols and stitch between the marking symbols as shown.", sBodyText)
                        AppendListItem("Stitch between the marking symbols ONLY as shown backstitching at each end.", sBodyText)
                End Select
        End Select

        CreateNumberedList(sBodyText)
        ' Every chemise style that reaches here needs a picture named after its spaceless style,
        ' with or without the Gathered suffix.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SLEEVES\" & sStyle & "SleeveSeams.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Padded sleeve roll for Surcote 2. The roll is made and gathered off the garment, then basted
    ''' along the top of the armhole. Two pictures from the GENERAL folder follow the list.
    ''' </summary>
    Friend Sub HistoricPaddedSleeveRoll(ByRef sBodyText As String)
        'insert html code to construct padded sleeve rolls (Surcote 2)
        'called by osGarmentSections.Sleeves

        giStepCounter += 1
        sStepTitle = "Sew Padded Sleeve Roll"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach padding to roll.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the facing to the roll leaving an opening for turning.", sBodyText)
        AppendListItem("Trim and clip the seam allowances.", sBodyText)
        AppendListItem("Turn right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        ' The basting is pulled up and then stitched across, so the gathers are fixed before the
        ' roll is basted to the armhole.
        AppendListItem("Baste two rows of ease stitches along the markings on the roll.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Pull up the basting stitches to gather the roll.", sBodyText)
        AppendListItem("Stitch across each set of basting stitches to secure.", sBodyText)
        AppendListItem("Baste the roll along the top of the armhole, as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\PaddedSleeveRoll1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\PaddedSleeveRoll2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

#End Region

End Module
