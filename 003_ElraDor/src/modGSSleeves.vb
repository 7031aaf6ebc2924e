''' <summary>
''' Builds the sewing-instruction text for a garment's sleeves, appending everything to the one
''' sBodyText string that the caller passes ByRef through every routine. SleeveGuideSheet is the
''' entry point: it sends the cape, capelet and crescent styles to their own routines; otherwise it
''' adds any treatment steps, markings and placket, then calls SewSleeves. SewSleeves writes the
''' sleeve's own step: any hem facing, then a title and note, then a numbered list of style-specific
''' steps, then images and the hem or cuff steps. Each choice is read from the shared udtStyle and
''' udtStyleText records and from global flags.
''' </summary>
Module modGSSleeves

    ''' <summary>
    ''' Set inside SewSleeves just before it is passed to InsertStepTitle. It lives at module level,
    ''' so it keeps the last title between calls until the next sleeve step overwrites it.
    ''' </summary>
    Private sStepTitle As String = ""

    ''' <summary>
    ''' Holds the full image path built in SetInSleeveTreatments before that path is handed to
    ''' PlaceImageWithCaptionAbove.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Column span handed to SetListCounter when the sleeve step list is opened. It is ReadOnly, so
    ''' every sleeve list is opened with the same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Writes the sleeve-assembly step. A detachable sleeve takes a short path: convertible steps,
    ''' then either the hem or the cuffs. Every other sleeve takes the long path: facing or godet
    ''' hem first, then the title, an optional note, a numbered list of steps chosen by SleeveStyle,
    ''' images, and finally the hem or cuff steps for styles whose list did not already cover them.
    ''' </summary>
    Friend Sub SewSleeves(ByRef sBodyText As String)

        ' On the detachable path the title, note, per-style list and image steps below are all
        ' skipped. SewConvertibleSleeve provides the sleeve steps for this case.
        If udtStyle.SleeveDetachable = True Then
            SewConvertibleSleeve(sBodyText)

            ' A SleeveCuff of 0 means no cuff, so the hem-shape steps finish the sleeve. Any other
            ' value, including a negative one, goes to the cuff steps.
            If udtStyle.SleeveCuff = 0 Then
                SewSleeveHemShape(sBodyText)
            Else
                ' Has cuffs
                SewSleeveCuffs(sBodyText)
            End If
        Else
            ' Faced and godet hemlines are sewn before the sleeve's own title is written. Shapes
            ' 5, 6 and 8 use the facing routine and 7 uses the godet routine. Other shapes add
            ' nothing here. The hem selection near the end skips shapes 5 to 8 so that they are
            ' not finished a second time.
            Select Case udtStyle.SleeveHemShape
                Case 5, 6, 8 ' Hemline faced
                    SewSleeveHemFacing(sBodyText)
                Case 7 ' Godet
                    SleeveHemShapeGodet(sBodyText)
            End Select

            ' The shared step counter is advanced once for this sleeve step, before the divider
            ' and title are inserted. For example, a counter at 4 becomes 5 for the sleeve title.
            giStepCounter += 1
            ' The title is the style's display text with " Sleeve" added. For example, a
            ' SleeveStyle text of "Raglan" gives "Raglan Sleeve".
            sStepTitle = udtStyleText.SleeveStyle & " Sleeve"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            ' The listed styles skip the shoulder-notch note, and every other style gets it.
            ' Sleeveless style 0 is not in the list, so it also gets the note.
            Select Case udtStyle.SleeveStyle
                Case 1, 12, 13, 27, 28, 41, 100
                    'do not insert note
                Case Else
                    InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
            End Select


            ' Extra construction notes for small patterns are placed between the title and the
            ' list, so they appear before the numbered steps.
            If gbSmallPatterns Then
                DollsConstructionNotes("Sleeves", sBodyText)
            End If

            ' Opens the list that collects every AppendListItem below until CreateNumberedList
            ' closes it. Both calls must stay paired around the style selection.
            SetListCounter(True, sColSpan, sBodyText)

            ' A SleeveStyle value not named in any Case adds no items, just like the no-op group
            ' near the end of this selection. The list is still opened and closed either way.
            Select Case udtStyle.SleeveStyle
                Case 0 'Sleeveless
                    ' A sleeveless armhole needs only a finishing instruction, so there is no ease
                    ' basting, underarm seam or cap setting.
                    AppendListItem("Clean finish the armholes or apply bias binding or decorative serging.", sBodyText)
                Case 5 'Cut On Drape
                    ' SetUnitTextPositions receives the same distance in two forms, 1/8 in and 0.3
                    ' cm, so the text can match the chosen unit system. This pair repeats in most
                    ' of the ease-basting items below.
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    ' Order matters here: ease rows first, then the underarm seam, then the hem,
                    ' and the cap is set last. Because the hem is written inside this list, style
                    ' 5 is excluded from the hem/cuff selection after the list.
                    SewSleeveUnderarmSeam(sBodyText)
                    AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                    AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                    AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 26 'Kimono
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    ' With a cuff, a second set of ease rows is basted along the hemline so that
                    ' it can be eased to the cuff.
                    If udtStyle.SleeveCuff > 0 Then AppendListItem("Baste two rows of ease stitches along the sleeve hemline between the seam allowances.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    ' The turned hem is written only when there is no cuff. When there is a cuff,
                    ' those steps come after the list in the Kimono case of the final selection.
                    If udtStyle.SleeveCuff = 0 Then
                        AppendListItem("Finish raw edge of sleeve hem as desired.", sBodyText)
                        AppendListItem("Turn sleeve hem to inside of sleeve along foldline and press.", sBodyText)
                        AppendListItem("Stitch permanently in place using appropriate technique.", sBodyText)
                    End If
                    SewSmoothSleeveCap(sBodyText)
                Case 7 'Godet
                    ' The godet sleeve's underarm seam is sewn inside the facing steps, so
                    ' SewSleeveUnderarmSeam is not called. The godet hem itself was already
                    ' written before the title.
                    AppendListItem("With RIGHT sides together, stitch sleeve facings to sleeve along the bottom edge.", sBodyText)
                    AppendListItem("Trim and clip the seam.", sBodyText)
                    AppendListItem("Open the facing out and, with RIGHT sides together, stitch and trim the the underarm seams.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press the underarm seam.", sBodyText)
                    AppendListItem("Turn the facing to the inside matching the facing sleeve cap with the fashion fabric sleeve cap.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 44 'Ghillie
                    ' The placket closure is finished before ease basting. Style 44 is not in the
                    ' skip list after the list, so it still gets hem or cuff steps there.
                    AppendListItem("Press under the seam allowance on each center seam.", sBodyText)
                    AppendListItem("Fold under each placket along the foldline and stitch.", sBodyText)
                    AppendListItem("Overlap the front sleeve over the back sleeve.", sBodyText)
                    AppendListItem("Baste the center placket at the hemline.", sBodyText)
                    AppendListItem("Stitch buttonholes and attach buttons or attach snaps or other closures as desired.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 12, 13
                    ' Circle sleeves take their own cap routine and hem inside the list. Styles 12
                    ' and 13 are excluded from the later hem/cuff selection.
                    SewCircleSleeveCap(sBodyText)
                    AppendListItem("Hem the sleeve as desired.", sBodyText)
                Case 10 'Cowl
                    AppendListItem("With RIGHT sides together, fold the sleeve in half matching the two shoulder marks.", sBodyText)
                    AppendListItem("Stitch along the cowl seam line from the fold to the shoulder notch and back stitch.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 3 'Darted
                    AppendListItem("Stitch the darts at the sleeve cap and press to one side.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 9 'Sculptured
                    Select Case udtStyleText.SleeveTreatment
                        ' These two treatments also go through SewSleeveTrtBackInsets in
                        ' SleeveGuideSheet before SewSleeves runs, and here they skip the
                        ' vertical-seam items.
                        Case "Dart Seam Flounce", "Dart Seam Ruffle"
                            ' do nothing
                        Case Else
                            AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                            AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    End Select
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 100  'Cape
                    ' Reaching this case needs SewSleeves to be entered directly, because
                    ' SleeveGuideSheet sends style 100 to SewCapeSleeve and never calls SewSleeves
                    ' for it.
                    AppendListItem("With WRONG sides together, fold the draped sleeve in half lengthwise along the marked foldline and press.", sBodyText)
                    AppendListItem("Pin one short end of the sleeve to the lower front armhole and the other short end to the lower back armhole and stitch.", sBodyText)
                Case 1 'Kap
                    ' The Kap style is finished with an armhole facing only. There is no ease,
                    ' underarm helper or cap setting, and style 1 is in the skip lists for both
                    ' the note and the final hem selection.
                    AppendListItem("Apply interfacing to the WRONG side of the front and back armhole facings. If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the front armhole facing to back armhole facing at the shoulder seams and sideseam.", sBodyText)
                    AppendListItem("Finish the seam allowances, if desired, and press.", sBodyText)
                    AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch the armhole facing to the garment matching the shoulder seams and sideseams.", sBodyText)
                    AppendListItem("Trim and grade the facing seam allowance keeping the garment seam wider than the facing seam.", sBodyText)
                    AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing and both seam allowances.", sBodyText)
                    AppendListItem("Press the facing to the inside of the garment along the seamline of the facing and tack in place.", sBodyText)
                Case 30 'lower Flutter
                    AppendListItem("With RIGHT sides together, stitch the lower sleeve to upper sleeve.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    ' The underarm seam is written out inline here rather than through
                    ' SewSleeveUnderarmSeam.
                    AppendListItem("With RIGHT sides together, stitch the sleeve underarm seam.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 29 'Flange
                    AppendListItem("With WRONG sides together, fold the back side of the sleeve matching the flange lines.", sBodyText)
                    AppendListItem("Stitch from the sleeve hemline to the sleeve cap stitching line as shown.", sBodyText)
                    AppendListItem("Repeat for the sleeve front.", sBodyText)
                    AppendListItem("Open out the top of each flange and with RIGHT sides together, match the flange top seam lines and stitch.", sBodyText)
                    AppendListItem("Trim the seam and press open.", sBodyText)
                    AppendListItem("Fold the flange with WRONG sides together along the center matching the seam line just sewn.", sBodyText)
                    AppendListItem("Match the remaining flange seam to the sleeve cap at the shoulder notch and baste in place.", sBodyText)
                    ' The flange is basted to the cap before the ease rows. This explains the next
                    ' warning not to catch it in the basting.
                    AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Be careful not to catch the flange in the basting stitches.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 34
                    AppendListItem("With RIGHT sides together, stitch sleeve back to the center sleeve matching circle markings.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve front to center sleeve matching rectangle markings.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 28
                    ' Unlike styles 12 and 13, style 28 sews its underarm seam first, then sets
                    ' the circle cap and hems. Style 28 is excluded from the final hem selection.
                    AppendListItem("With RIGHT sides together, stitch the sleeve along underarm seam.", sBodyText)
                    AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
                    SewCircleSleeveCap(sBodyText)
                    AppendListItem("Hem the sleeve as desired.", sBodyText)
                Case 14 'Two Piece
                    AppendListItem("With RIGHT sides together, stitch upper sleeve to lower sleeve.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the seam allowances down.", sBodyText)
                    ' Styles 14, 35, 18, 8 and 48 ease "along the top of the sleeve" and set the
                    ' cap with SewGatheredSleeveCap instead of SewSmoothSleeveCap.
                    AppendListItem("Baste two rows of ease stitches along the top of the sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewGatheredSleeveCap(sBodyText)
                Case 35 'Elbow Dart
                    AppendListItem("With RIGHT sides together, stitch upper sleeve to lower sleeve, pivoting at the point.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the seam allowances down.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the top of the sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    ' The elbow dart is folded after the ease rows but before the underarm seam,
                    ' which closes across it.
                    AppendListItem("Fold and stitch the elbow dart and press down.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewGatheredSleeveCap(sBodyText)
                Case 19 'lower Lantern
                    ' The lower lantern joins its two sections and goes straight to the underarm
                    ' seam and cap, with no ease-basting item.
                    AppendListItem("With right sides together, pin and stitch the longer edge of lantern lower sleeve to bottom of lantern upper sleeve.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 18 'upper Lantern
                    AppendListItem("Baste two rows of ease stitches along the top of the sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewGatheredSleeveCap(sBodyText)
                Case 41 'Long Tie (Wing)
                    ' The long tie sleeve is set in entirely inline with two rows of stitching,
                    ' 1/4 in or 0.6 cm apart. No cap helper is called.
                    AppendListItem("Clean finish or bind the top seam line of the sleeve or line the sleeve, as desired.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the underarm seam.", sBodyText)
                    AppendListItem("With RIGHT sides together insert the sleeve into the armhole matching the marking symbols and underarm seam to the sideseam.", sBodyText)
                    AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
                    AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
                Case 17 'Raglan
                    AppendListItem("With RIGHT sides together, sew back sleeve to front sleeve along the vertical seam line, matching marking symbols.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 4 'Dolman
                    ' The dolman list ends with the ease rows and calls no underarm or cap helper.
                    ' Its hem comes from the facing, so style 4 is excluded from the final hem
                    ' selection.
                    AppendListItem("With RIGHT sides together, stitch right and left sleeve facings to right and left sleeves along the bottom edge.", sBodyText)
                    AppendListItem("Trim and clip the seams.", sBodyText)
                    AppendListItem("Open the facings out and, with RIGHT sides together, match, pin, and stitch the right and left underarm seams. Trim the underarm seam.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press the underarm seam.", sBodyText)
                    AppendListItem("Turn the facing to the inside matching the facing sleeve cap with the fashion fabric sleeve cap.", sBodyText)
                    AppendListItem("Place the FRONT sleeve section over the BACK sleeve section matching shoulder notches and sleeve caps.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Case 11 'Pleated
                    ' Pleats are basted at both the cap and the hemline before ease basting, so
                    ' they hold through the underarm seam and cap setting.
                    AppendListItem("From the RIGHT side of the fabric, fold and press each outside pleat line to match the center pleat line.", sBodyText)
                    AppendListItem("Baste the pleat along the sleeve cap at shoulder and across the hemline to hold it in place.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 8 'Gathered
                    AppendListItem("Baste two rows of ease stitches along the top of the sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewGatheredSleeveCap(sBodyText)
                Case 48 'Vee Seamed
                    AppendListItem("Baste two rows of ease stitches along the top of the sleeve.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewGatheredSleeveCap(sBodyText)
                Case 39 'Uppercap Shirred
                    ' The ease-row instruction appears twice here: once before the center panel is
                    ' gathered and again after the sections are joined.
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Pin the center section to the front and back sleeve sections matching the sleeve cap and hemline.", sBodyText)
                    AppendListItem("Pull the basting stitches on both sides to evenly gather the center panel to match the front and back sections and pin.", sBodyText)
                    AppendListItem("Stitch the center section to the front and back sections.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press the seam allowances in toward the center section.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 25 'Puffed
                    ' The puffed sleeve is gathered straight onto the armhole and enclosed with
                    ' binding. No cap helper is called, and style 25 is excluded from the final
                    ' hem selection.
                    AppendListItem("With WRONG sides together fold the ruffle along foldline matching sleeve cap center marks and press.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches between the front and back armhole markings.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("With RIGHT sides together, baste the sleeve along the armhole seam matching the sleeve markings and pulling up the basting stitches to gather.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the armhole binding along the armhole seam.", sBodyText)
                    AppendListItem("Trim the seam and clip the curves.", sBodyText)
                    AppendListItem("Turn the binding to the inside and press.", sBodyText)
                    AppendListItem("Stitch to secure the binding in place.", sBodyText)
                Case 2 'Set In
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 47 'Two Seamed
                    AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 15 'Shirred
                    ' The shirred sleeve is closed by the shirred-section seam, so
                    ' SewSleeveUnderarmSeam is not called before the cap is set.
                    AppendListItem("Stitch basting stitches on each side of the shirred section.", sBodyText)
                    AppendListItem("With RIGHT sides together, fold the sleeve in half.", sBodyText)
                    AppendListItem("Pull up threads to gather the sleeve edge to match the marking symbols.", sBodyText)
                    AppendListItem("Stitch the shirred section to the flat sleeve section.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 36 'Slit Sleeve
                    AppendListItem("Stitch reinforcement stitches on each side of each circle marking, as shown and clip just to the stitching.", sBodyText)
                    AppendListItem("Clean finish the seam allowances between the circle markings, as desired.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front above and below the circle markings as shown.", sBodyText)
                    AppendListItem("Apply any desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 6 'Straight
                    ' With a cuff, the vertical seam stops at the circle markings, and the edges
                    ' below them are finished to leave the cuff opening. Without a cuff, the seam
                    ' runs full length.
                    If udtStyle.SleeveCuff > 0 Then
                        AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam to the circle markings.", sBodyText)
                        AppendListItem("Clean finish the seam allowances below the circle markings to create the sleeve cuff opening.", sBodyText)
                    Else
                        AppendListItem("With RIGHT sides together, stitch sleeve back to sleeve front along the vertical seam.", sBodyText)
                    End If
                    AppendListItem("Apply any desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 31 'Sleeveless
                    ' Styles 31 and 37 end with armhole binding, and both are excluded from the
                    ' final hem selection.
                    AppendListItem("With RIGHT sides together, stitch sleeve facing to sleeve along the bottom edge.", sBodyText)
                    AppendListItem("Trim and clip the seam and apply desired seam finish.", sBodyText)
                    AppendListItem("Turn the facing to the inside matching the facing sleeve cap with the fashion fabric sleeve cap.", sBodyText)
                    AppendListItem("With RIGHT sides together, baste the sleeve along the armhole seam matching the sleeve markings.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the armhole binding along the armhole seam.", sBodyText)
                    AppendListItem("Trim the seam and clip the curves.", sBodyText)
                    AppendListItem("Turn the binding to the inside and press.", sBodyText)
                    AppendListItem("Stitch to secure the binding in place.", sBodyText)
                Case 37 'Uppercap Band
                    AppendListItem("Fold sleeve WRONG sides together along foldline, matching sleeve cap center marks and press.", sBodyText)
                    AppendListItem("With RIGHT sides together, baste the sleeve along the armhole seam matching the sleeve markings.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the armhole binding along the armhole seam.", sBodyText)
                    AppendListItem("Trim the seam and clip the curves.", sBodyText)
                    AppendListItem("Turn the binding to the inside and press.", sBodyText)
                    AppendListItem("Stitch to secure the binding in place.", sBodyText)
                Case 16 'Vented
                    ' The vented sleeve's hem is handled inside this list, so style 16 is excluded
                    ' from the final hem selection.
                    AppendListItem("Fold and press the front and back hemlines and vent as shown..", sBodyText)
                    AppendListItem("Apply interfacing to the hem allowance and vent of the upper and under sleeves.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the under sleeve to upper sleeve matching the circle markings and vents.", sBodyText)
                    AppendListItem("Stitch the seam pivoting and the vent as shown.", sBodyText)
                    AppendListItem("Clip the corner at the vent as shown.", sBodyText)
                    AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch the undersleeve to the upper sleeve matching the rectangle markings.", sBodyText)
                    AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                    ' With Lining equal to 2, the hem allowance is only pressed under and not
                    ' stitched. Any other Lining value finishes the edge and stitches the hem.
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Press under hem allowance.", sBodyText)
                    Else
                        AppendListItem("Finish raw edge of hemline.", sBodyText)
                        AppendListItem("Press under hem allowance and stitch to secure", sBodyText)
                    End If
                Case 32 'Urchin 
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back to sleeve front matching the marking symbols.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                Case 33 'Two Piece
                    ' The back and midsleeve are joined first, and that assembly is then joined to
                    ' the front before ease basting.
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back to midsleeve, matching marking symbols. ", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin and stitch sleeve back/midsleeve assembly to sleeve front matching the marking symbols.", sBodyText)
                    AppendListItem("Apply desired seam finish and press seam.", sBodyText)
                    AppendListItem("Baste two rows of ease stitches along the sleeve cap between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    SewSleeveUnderarmSeam(sBodyText)
                    SewSmoothSleeveCap(sBodyText)
                ' These styles add no items. The list is still opened and closed around them.
                Case 20, 21, 22, 23, 24, 27, 38, 40, 42, 43, 45, 46
                    'Long coated sleeve, Bell Sleeve, Frock Sleeve, straight kimono sleeve, two piece sleeve, blind sleeve, certain sleeves need no sewing instructions 
            End Select

            ' Closes the list opened by SetListCounter. It has to come after every style item and
            ' before the images and the hem or cuff steps, which form separate blocks.
            CreateNumberedList(sBodyText)

            ' Images are added only when the global print flag is set, and always after the step
            ' list.
            If gbPrintImages Then SetInSleevePics(sBodyText)

            ' Adds hem or cuff steps after the list for styles whose own list did not cover them.
            ' The second Case names the styles that either hemmed inside their list or have no hem
            ' step.
            Select Case udtStyle.SleeveStyle
                Case 26 'Kimono: hem is in its own list without a cuff; cuff steps follow here
                    ' Kimono left out its hem steps when cuffed, so the cuffs are added here. When
                    ' uncuffed, the hem was already in its list and nothing is added.
                    If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                Case 1, 4, 5, 7, 12, 13, 16, 25, 27, 28, 31, 37, 43, 45, 46, 48, 100
                    'do nothing
                Case Else
                    ' For the remaining styles, the hem shape and SleeveCuff decide the finish.
                    ' For example, shape 2 with cuff 0 gives SewSleeveHemShape only, and shape 2
                    ' with cuff 4 gives SewSleeveCuffs only. A negative cuff value gives neither.
                    Select Case udtStyle.SleeveHemShape
                        Case 2 'cuff
                            If udtStyle.SleeveCuff = 0 Then ' cuff hem shape; no cuffs
                                SewSleeveHemShape(sBodyText)
                            End If
                            If udtStyle.SleeveCuff > 0 Then ' cuff hem shape; cuffs
                                SewSleeveCuffs(sBodyText)
                            End If
                        ' Shapes 3 and 4 always get the hem-shape steps, with cuffs added on top
                        ' when SleeveCuff is above 0. For example, shape 3 with cuff 2 calls both
                        ' routines in that order.
                        Case 3, 4 'cuffs
                            SewSleeveHemShape(sBodyText)
                            If udtStyle.SleeveCuff > 0 Then ' cuff hem shape; cuffs
                                SewSleeveCuffs(sBodyText)
                            End If
                        ' Nothing is added here, because the faced shapes (5, 6, 8) and the godet
                        ' shape (7) were already sewn before the title.
                        Case 5, 6, 7, 8 ' godet, faced
                            'needs facing
                        Case Else
                            ' Other shapes follow the same either/or rule as shape 2: hem shape
                            ' without a cuff, cuff steps with one.
                            If udtStyle.SleeveCuff = 0 Then
                                SewSleeveHemShape(sBodyText)
                            End If
                            If udtStyle.SleeveCuff > 0 Then 'straight and other shapes; cuffed
                                SewSleeveCuffs(sBodyText)
                            End If
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Entry point for the sleeve section of the guide sheet. It picks a dedicated routine for
    ''' whole sleeve types, then adds treatment steps, then markings and placket, and finally calls
    ''' SewSleeves. This order is the order in which the text appears in sBodyText.
    ''' </summary>
    Friend Sub SleeveGuideSheet(ByRef sBodyText As String)

        ' Cape (100), capelet (46) and crescent (45) styles are fully handled by their own
        ' routines. They get no treatment, markings, placket or SewSleeves output.
        Select Case udtStyle.SleeveStyle
            Case 100  'Cape

                SewCapeSleeve(sBodyText)

            Case 46  'Capelet

                SewShoulderCapeletSleeve(sBodyText)

            Case 45  'Crescent

                SewCrescentSleeve(sBodyText)

            Case Else

                ' Treatments are matched on the exact display text. A string that differs in
                ' spelling or case falls to Case Else, which adds no treatment steps.
                Select Case udtStyleText.SleeveTreatment
                    Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset", "Dart Seam Flounce", "Dart Seam Ruffle"
                        ' These treatments, like the chevron, diamond, front-inset and pointed
                        ' ones below, add their steps and then fall through to markings, placket
                        ' and SewSleeves.
                        SewSleeveTrtBackInsets(sBodyText)
                    Case "Chevron"
                        SewSleeveTrtChevron(sBodyText)
                    Case "Diamond Inset", "Teardrop Inset"
                        SewSleeveTrtDiamondInsets(sBodyText)
                    Case "Inset Gathers", "Inset Pleats"
                        SewSleeveTrtFrontInsets(sBodyText)
                    Case "Pointed", "Rounded", "Stepped"
                        SewSleeveTrtPointed(sBodyText)
                    Case "Tie Opening"
                        SewSleeveTrtTieOpening(sBodyText)
                        ' Exit Sub ends the whole routine. Tie Opening, the band treatments,
                        ' Flared Slit and Low Puff replace the markings, placket and standard
                        ' sleeve steps entirely.
                        Exit Sub
                    Case "Band with Flounce", "Band with Ruffle"
                        SewSleeveTrtBands(sBodyText)
                        Exit Sub
                    Case "Flared Slit"
                        SewSleeveTrtFlaredSlit(sBodyText)
                        Exit Sub
                    Case "Low Puff"
                        SewSleeveTrtLowPuff(sBodyText)
                        Exit Sub
                    Case Else
                        ' do nothing

                End Select

                ' Markings are skipped when the global shirt-sleeve flag is set.
                If gbShirtSleeve = False Then SleeveMarkings(sBodyText)

                ' The listed cuff types never get placket steps. Any other cuff value above 0, or
                ' any placket value above 0, adds them. For example, cuff 3 with placket 1 gives
                ' no placket, cuff 0 with placket 2 gives one, and 0 with 0 gives none.
                Select Case udtStyle.SleeveCuff
                    Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 18, 20, 21, 22, 23
                        'no placket
                    Case Else
                        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                End Select

                ' The sleeve assembly comes last, after markings and placket, so those steps read
                ' before it.
                SewSleeves(sBodyText)

        End Select

    End Sub

    ''' <summary>
    ''' Adds a divider followed by the set-in cap image with an empty caption.
    ''' </summary>
    Friend Sub SetInSleeveTreatments(ByRef sBodyText As String)

        InsertImageDivider()

        ' The relative path is joined straight onto GuideSheets with no separator added, so that
        ' folder value has to end in a backslash for the path to resolve.
        sImageName = udtImagePath.GuideSheets & "SLEEVES\SleeveCapSetIn.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


End Module
