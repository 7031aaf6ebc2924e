''' <summary>
''' Builds numbered, illustrated sewing instructions for center seams and for lacing or hook
''' closures on historic garments, appending all text to the caller's sBodyText passed ByRef. Each
''' step routine follows one pattern: bump the global giStepCounter, insert an image divider and
''' step title, open a list with SetListCounter, add items with AppendListItem, close the list with
''' CreateNumberedList, then place pictures. Branches depend on the closure abbreviations from
''' GetGSCenterFrontClosureAbbr and GetGSCenterBackClosureAbbr, udtSetting.ZipperType,
''' udtStyle.BClosure and Lining, gbGSFCenterSeam and the style name in udtStyleText.UStyle. The
''' front-seam routines call the back-seam and lining routines themselves. Module fields such as the
''' closure abbreviations, image paths and sStyle are overwritten by each call rather than kept per
''' step.
''' </summary>
Module modGSHistoricClosures
    ''' <summary>
    ''' Step title shared by every step routine. Each routine assigns it just before
    ''' InsertStepTitle, so after a call it holds only the last step's title.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' Image paths are module-wide scratch values. Each routine here builds the full path from
    ''' udtImagePath.GuideSheets plus a relative file name before passing it to a placement call.
    ''' </summary>
    Dim sImageName As String = ""
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""
    Dim sImageName3 As String = ""
    ''' <summary>
    ''' Column span "3" is passed to every SetListCounter call in this module, so all lists here
    ''' open with the same span.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Filled by GetGSHistoricStyles in the faced closure routines. It is spliced into the
    ''' HISTORIC\GENERAL image file names used for the gown styles.
    ''' </summary>
    Dim sStyle As String = ""

    ''' <summary>
    ''' Closure abbreviations are compared against "ZIP", "GUS", "LAC" and "HKS". Each routine that
    ''' reads one fetches it from the getter first, so it does not depend on a value left by an
    ''' earlier step.
    ''' </summary>
    Dim sFClosure As String = ""
    Dim sBClosure As String = ""
    ''' <summary>
    ''' Writes the "Center Seams" step: front seam text chosen by closure type, then the back seam
    ''' and lining sections when the style calls for them, and finally the upper seam pictures.
    ''' </summary>
    Friend Sub HistoricSewCenterFrontSeams(ByRef sBodyText As String)
        ' Both abbreviations are read here, but HistoricSewCenterBackSeams fetches sBClosure again
        ' itself, so it also works when called on its own.
        sFClosure = GetGSCenterFrontClosureAbbr()
        sBClosure = GetGSCenterBackClosureAbbr()

        ' The counter is bumped once for the whole step. The back-seam and lining routines called
        ' below neither bump it nor add a title, so their labels fall under this one step.
        giStepCounter += 1
        sStepTitle = "Center Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' For a zipper front, ZipperType 0 or 1 gives the stitched-below, basted-above sequence
        ' and 3 gives a fully basted seam. Any other ZipperType matches no Case, so no front text
        ' is written, but the back seam check below still runs.
        If sFClosure = "ZIP" Then
            Select Case udtSetting.ZipperType
                Case 0, 1
                    InsertStepLabel("Center Front  Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                    AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the hemline to the zipper marking.", sBodyText)
                    AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                    AppendListItem("Press the center front seam open.", sBodyText)
                    CreateNumberedList(sBodyText)

                Case 3
                    InsertStepLabel("Center Front  Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
                    AppendListItem("Baste the center front seam from hemline to neckline.", sBodyText)
                    AppendListItem("Press the center front seam open.", sBodyText)
                    CreateNumberedList(sBodyText)

            End Select
            ' udtStyle.BClosure greater than zero adds the back seam section; zero or less leaves
            ' the step with front text only.
            If udtStyle.BClosure > 0 Then
                HistoricSewCenterBackSeams(sBodyText)
            End If
        ElseIf sFClosure = "GUS" Or sFClosure = "LAC" Or sFClosure = "HKS" Then
            InsertStepLabel("Center Front  Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)
            If udtStyle.BClosure > 0 Then
                HistoricSewCenterBackSeams(sBodyText)
            End If

        Else
            ' With no recognised front closure, a full-length front seam is written only when
            ' gbGSFCenterSeam is set. If that flag is off and BClosure is zero, the step has a
            ' title but no list.
            If gbGSFCenterSeam Then
                InsertStepLabel("Center Front Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch along the center front seamline from the hemline to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center front seam.", sBodyText)
                CreateNumberedList(sBodyText)
                If udtStyle.BClosure > 0 Then
                    HistoricSewCenterBackSeams(sBodyText)
                End If
            Else
                If udtStyle.BClosure > 0 Then
                    HistoricSewCenterBackSeams(sBodyText)
                End If
            End If
        End If

        ' Lining value 2 adds the lining seam sections through SewLiningCenterFrontSeams, which
        ' re-reads both abbreviations and handles the lining back seam itself.
        If udtStyle.Lining = 2 Then
            SewLiningCenterFrontSeams(sBodyText)
        End If

        ' Called with no sBodyText argument, after all of this step's text has been appended.
        HistoricUpperCenterSeamsPics()

    End Sub
    ''' <summary>
    ''' Appends only labelled lists for the back seam, with no step title and no counter change. It
    ''' therefore relies on being called inside a step that already has a title, as
    ''' HistoricSewCenterFrontSeams does.
    ''' </summary>
    Friend Sub HistoricSewCenterBackSeams(ByRef sBodyText As String)

        sBClosure = GetGSCenterBackClosureAbbr()

        ' Same ZipperType split as the front seam: 0 or 1 stitches up to the zipper marking and
        ' bastes above it, 3 bastes the whole seam, and other values add nothing.
        If sBClosure = "ZIP" Then
            Select Case udtSetting.ZipperType
                Case 0, 1
                    InsertStepLabel("Center Back Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                    AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the hemline to the zipper marking.", sBodyText)
                    AppendListItem("Baste the center back seam line from the zipper marking to the neckline.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                    AppendListItem("Press the center back seam open.", sBodyText)
                    CreateNumberedList(sBodyText)

                Case 3
                    InsertStepLabel("Center Back Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
                    AppendListItem("Baste the center back seam from hemline to neckline.", sBodyText)
                    AppendListItem("Press the center back seam open.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select
        ElseIf sBClosure = "GUS" Or sBClosure = "LAC" Or sBClosure = "HKS" Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)

        Else
            ' The full-length back seam is gated on gbGSFCenterSeam, the same flag tested for the
            ' front seam. When that flag is off and the back abbreviation is unrecognised, this
            ' routine appends nothing.
            If gbGSFCenterSeam Then
                InsertStepLabel("Center Back Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch along the center back seamline from the hemline to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Lining counterpart of the front seam routine, taking the closures in the same order. It
    ''' separates "GUS" from "LAC"/"HKS", and for the latter two adds interfacing and reinforcement
    ''' stitches before stitching up to the marking.
    ''' </summary>
    Friend Sub SewLiningCenterFrontSeams(ByRef sBodyText As String)
        sFClosure = GetGSCenterFrontClosureAbbr()
        sBClosure = GetGSCenterBackClosureAbbr()
        ' For a zipper, ZipperType 0 or 1 stitches only up to the marking and presses the
        ' allowances under above it. Type 3 bastes the whole lining seam, and other values write
        ' no front lining text.
        If sFClosure = "ZIP" Then
            Select Case udtSetting.ZipperType
                Case 0, 1
                    InsertStepLabel("Lining Center Front Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch the lining center front seam from the hemline to the marking.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                    AppendListItem("Press the seam allowances open below the zipper marking.", sBodyText)
                    AppendListItem("Press under the seam allowances from the marking to the neckline.", sBodyText)
                    CreateNumberedList(sBodyText)

                Case 3
                    InsertStepLabel("Lining Center Front Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
                    AppendListItem("Baste the lining center front seam from hemline to neckline.", sBodyText)
                    AppendListItem("Press the lining center front seam open.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select
            ' As in the shell routine, the lining back seam follows only when udtStyle.BClosure is
            ' greater than zero.
            If udtStyle.BClosure > 0 Then
                SewLiningCenterBackSeams(sBodyText)
            End If
        ElseIf sFClosure = "GUS" Then
            InsertStepLabel("Lining Center Front Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the lining center front seam along the seamline from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the lining center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)
            If udtStyle.BClosure > 0 Then
                SewLiningCenterBackSeams(sBodyText)
            End If

        ElseIf sFClosure = "LAC" Or sFClosure = "HKS" Then
            InsertStepLabel("Lining Center Front Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
            AppendListItem("Apply interfacing along the lining center front seam from the neckline to the marking.", sBodyText)
            ' The text SetUnitTextPositions returns for the pair "1" and "2.5" is concatenated
            ' into the middle of the sentence. The same pair is used for every reinforcement
            ' distance in this module.
            AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the marking.", sBodyText)
            AppendListItem("Stitch the lining center front seam from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the seam allowances open below the marking.", sBodyText)
            AppendListItem("Press under the seam allowances from the marking to the neckline.", sBodyText)
            CreateNumberedList(sBodyText)
            If udtStyle.BClosure > 0 Then
                SewLiningCenterBackSeams(sBodyText)
            End If

        Else
            If gbGSFCenterSeam Then
                InsertStepLabel("Lining Center Front Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch along the lining center front seamline from the hemline to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the lining center front seam.", sBodyText)
                CreateNumberedList(sBodyText)
                If udtStyle.BClosure > 0 Then
                    SewLiningCenterBackSeams(sBodyText)
                End If
            Else
                If udtStyle.BClosure > 0 Then
                    SewLiningCenterBackSeams(sBodyText)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Appends the lining back seam list only. Like HistoricSewCenterBackSeams, it adds no title
    ''' and fetches sBClosure itself.
    ''' </summary>
    Friend Sub SewLiningCenterBackSeams(ByRef sBodyText As String)

        sBClosure = GetGSCenterBackClosureAbbr()
        If sBClosure = "ZIP" Then
            Select Case udtSetting.ZipperType
                Case 0, 1
                    InsertStepLabel("Lining Center Back Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch the lining center back seam from the hemline to the marking.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                    AppendListItem("Press the seam allowances open below the zipper marking.", sBodyText)
                    AppendListItem("Press under the seam allowances from the marking to the neckline.", sBodyText)
                    CreateNumberedList(sBodyText)

                Case 3
                    InsertStepLabel("Lining Center Back Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
                    AppendListItem("Baste the lining center back seam from hemline to neckline.", sBodyText)
                    AppendListItem("Press the lining center back seam open.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select

        ElseIf sBClosure = "GUS" Then
            InsertStepLabel("Lining Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply desired seam finishes prior to stitching the seam.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the lining center back seam along the seamline from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the lining center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)

        ElseIf sBClosure = "LAC" Or sBClosure = "HKS" Then
            InsertStepLabel("Lining Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Apply interfacing along the lining center back seam from the neckline to the marking.", sBodyText)
            AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " on each side of the marking.", sBodyText)
            AppendListItem("Stitch the lining center back seam from the hemline to the marking.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the marking.", sBodyText)
            AppendListItem("Press the seam allowances open below the marking.", sBodyText)
            AppendListItem("Press under the seam allowances from the marking to the neckline.", sBodyText)
            CreateNumberedList(sBodyText)

        Else
            ' Gated on gbGSFCenterSeam as in the shell back seam routine; otherwise nothing is
            ' appended.
            If gbGSFCenterSeam Then
                InsertStepLabel("Lining Center Back Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch along the lining center back seamline from the hemline to the neckline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the lining center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Center seams step for two combined-garment styles, chosen purely by the UStyle text.
    ''' </summary>
    Friend Sub HistoricSewJumpsuitCenterSeams(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Center Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Only "Drawers" and "Combination" produce text. Any other UStyle still gets the step
        ' counter, divider and title, but no list or picture.
        Select Case udtStyleText.UStyle
            Case "Drawers"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT/BACK together at the center front and center back seams.", sBodyText)
                AppendListItem("Stitch along the seamline from the crotch point to the waistline.", sBodyText)
                AppendListItem("Reinforcement stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the seams.", sBodyText)
                CreateNumberedList(sBodyText)
                ' The path is the guide-sheet root plus a fixed relative path, placed with an
                ' empty caption argument.
                sImageName = udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\Drawers.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case "Combination"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch along the seamline from the crotch point to the bottom of the button placket.", sBodyText)
                AppendListItem("Stitch along the center back seamline from the crotch point to the neckline.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curves.", sBodyText)
                AppendListItem("Trim and clip the crotch curves.", sBodyText)
                AppendListItem("Apply desired seam finishes.", sBodyText)
                AppendListItem("Press the center front seam open.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
                ' The two images are placed in one call with the captions "Front" and "Back".
                sImageName1 = udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\SNGCombinationCF.png"
                sImageName2 = udtImagePath.GuideSheets & "HISTORIC\SEAMS\CENTERS\NCCombinationCB.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

        End Select

    End Sub
    ''' <summary>
    ''' Writes the faced lacing closure step in five parts: a common opening item, a style-specific
    ''' block for finishing and pinning the facings, a common stitching and eyelet block, an
    ''' optional center seam block, then one picture.
    ''' </summary>
    Friend Sub HistoricSewFacedLacingClosure(ByRef sBodyText As String)
        ' Suffix for the generic closure image. It stays empty unless the Case Else of the seam
        ' Select below sets it to "Seam", which selects the LACFacedSeam.png variant.
        Dim sSeam As String = ""

        ' Fills sStyle before any text is written. It is read only when building the
        ' HISTORIC\GENERAL image path.
        GetGSHistoricStyles(sStyle)

        sStepTitle = "Lacing Closure"
        ' Both the counter bump and the title assignment come before InsertStepTitle, so the
        ' counter is already advanced when the title goes in, as in the other routines.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the lace facing sections.", sBodyText)

        ' This first Select chooses how the facings are finished and pinned. Styles not named fall
        ' to Case Else, which adds reinforcement stitching and clipping at the rectangle marking
        ' before the facings are pinned to front or back.
        Select Case udtStyleText.UStyle
            Case "Bliaut Corset"
                AppendListItem("Clean finish one long side of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams.", sBodyText)

            Case "12th Bliaut 3"
                AppendListItem("Clean finish one long side and one short side on each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the CORSAGE center back seams with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the lace facing top edge to match the neckline raw edge.", sBodyText)

            Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Mid Gown"
                AppendListItem("Clean finish one long side and both short sides of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams matching the raw edges.", sBodyText)

            Case Else
                AppendListItem("Clean finish one long side and one short side of each facing section.", sBodyText)
                AppendListItem("Stitch a row of reinforcement stitches along the seamline for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking on the center front Or center back where the lace closure will be sewn.", sBodyText)
                AppendListItem("Clip the seam allowance to but Not through the reinforcement stitches at the rectangle marking.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center seams (front Or back, as desired) with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the lace facing top edge to match the neckline raw edge.", sBodyText)

        End Select
        ' These five items are appended for every style, after the style-specific block and inside
        ' the same open list.
        AppendListItem("Stitch the facing section to the garment along the seamlines.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the facings to the inside and press.", sBodyText)
        AppendListItem("Topstitch Or slip stitch the long finished edge to the garment as desired.", sBodyText)
        AppendListItem("OPTIONAL: stitch casings and insert boning.", sBodyText)
        AppendListItem("Evenly space and attach the desired number of eyelets or buttonholes down the center of each facing. Eyelets should be about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)

        ' This second Select decides whether to add the center seam items. The first Case lists
        ' styles that get none, the second adds them without setting the suffix, and Case Else
        ' adds them and sets sSeam. "17th Mid Gown" is in neither named Case here, so it reaches
        ' Case Else.
        Select Case udtStyleText.UStyle
            Case "12th Bliaut 3", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "Bliaut Corset"
            Case "15th Gown", "16th Empire Gown"
                AppendListItem("With RIGHT sides together, stitch the center seam from the garment hem to the marking.", sBodyText)
                AppendListItem("Finish the seam allowance as desired and press the seams.", sBodyText)

            Case Else
                sSeam = "Seam"
                AppendListItem("With RIGHT sides together, stitch the center seam from the garment hem to the marking.", sBodyText)
                AppendListItem("Finish the seam allowance as desired and press the seams.", sBodyText)
        End Select
        ' A single CreateNumberedList closes the list opened before the first item. Items from
        ' both Selects and the common lines therefore form one numbered sequence.
        CreateNumberedList(sBodyText)

        ' Traced: "Bliaut Corset" leaves sSeam empty and uses CLOSURES\LACFaced.png. An unlisted
        ' style sets sSeam and uses CLOSURES\LACFacedSeam.png. "16th Mid Gown" uses
        ' HISTORIC\GENERAL\ followed by the sStyle text and LaceClosure.png, ignoring sSeam.
        Select Case udtStyleText.UStyle
            Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Mid Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\" & sStyle & "LaceClosure.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "CLOSURES\LACFaced" & sSeam & ".png"
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Hook-and-eye version of the faced lacing routine, with the same style groups and branching;
    ''' only the item wording and image names differ.
    ''' </summary>
    Friend Sub HistoricSewFacedHookClosure(ByRef sBodyText As String)
        Dim sSeam As String = ""

        GetGSHistoricStyles(sStyle)

        sStepTitle = "Hooks Closure"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the facing sections.", sBodyText)

        Select Case udtStyleText.UStyle
            Case "Bliaut Corset"
                AppendListItem("Clean finish one long side of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams.", sBodyText)

            Case "12th Bliaut 3"
                AppendListItem("Clean finish one long side and one short side on each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the CORSAGE center back seams with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the facing top edge to match the neckline raw edge.", sBodyText)

            Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Mid Gown"
                AppendListItem("Clean finish one long side and both short sides of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams matching the raw edges.", sBodyText)

            Case Else
                AppendListItem("Clean finish one long side and one short side of each facing section.", sBodyText)
                AppendListItem("Stitch a row of reinforcement stitches along the seamline for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking on the center front OR center back where the closure will be sewn.", sBodyText)
                AppendListItem("Clip the seam allowance to but Not through the reinforcement stitches at the rectangle marking.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center seams (front OR back, as desired) with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the facing top edge to match the neckline raw edge.", sBodyText)

        End Select
        AppendListItem("Stitch the facing section to the garment along the seamlines.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the facings to the inside and press.", sBodyText)
        AppendListItem("Topstitch Or slip stitch the long finished edge to the garment as desired.", sBodyText)
        AppendListItem("OPTIONAL: stitch casings and insert boning.", sBodyText)
        AppendListItem("Evenly space and attach the desired number of hooks and eyes along the facing. Hooks and eyes should be about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)

        ' Same grouping as the lacing routine: the named styles in the first Case skip the seam
        ' items, and only Case Else sets sSeam.
        Select Case udtStyleText.UStyle
            Case "12th Bliaut 3", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "Bliaut Corset"
            Case "15th Gown", "16th Empire Gown"
                AppendListItem("With RIGHT sides together, stitch the center seam from the garment hem to the marking.", sBodyText)
                AppendListItem("Finish the seam allowance as desired and press the seams.", sBodyText)

            Case Else
                sSeam = "Seam"
                AppendListItem("With RIGHT sides together, stitch the center seam from the garment hem to the marking.", sBodyText)
                AppendListItem("Finish the seam allowance as desired and press the seams.", sBodyText)
        End Select

        CreateNumberedList(sBodyText)
        ' Gown styles build HISTORIC\GENERAL\ plus sStyle plus HookClosure.png. Other styles use
        ' CLOSURES\HKSFaced.png, or HKSFacedSeam.png when Case Else above set sSeam.
        Select Case udtStyleText.UStyle
            Case "15th Gown", "16th Empire Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "17th Mid Gown"
                sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\" & sStyle & "HookClosure.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "CLOSURES\HKSFaced" & sSeam & ".png"
        End Select

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Fixed lined lacing sequence with no style branching. The lining center seam is stitched here
    ''' up to the closure marking, and the image path never varies.
    ''' </summary>
    Friend Sub HistoricSewLinedLacingClosure(ByRef sBodyText As String)

        sStepTitle = "Lacing Closure"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the lining along the center seams, as shown.", sBodyText)
        AppendListItem("Reinforce the center seams on each side of the closure marking.", sBodyText)
        AppendListItem("Clip the seam allowance at the closure marking.", sBodyText)
        AppendListItem("Stitch the lining center seam from the hemline to the closure marking.", sBodyText)
        AppendListItem("OPTIONAL: stitch casings and insert boning.", sBodyText)
        AppendListItem("Evenly space and attach the desired number of eyelets or buttonholes down the center of each facing. Eyelets should be about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "CLOSURES\LACLined.png"

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Lined hook closure routine. It does not call GetGSHistoricStyles, and its style groups
    ''' differ from the faced routines: for example, "16th Empire Gown" and "17th Mid Gown" reach
    ''' Case Else here.
    ''' </summary>
    Friend Sub HistoricSewLinedHookClosure(ByRef sBodyText As String)
        Dim sSeam As String = ""

        sStepTitle = "Hook Closure"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the lace facing sections.", sBodyText)

        Select Case udtStyleText.UStyle
            Case "12th Bliaut 1", "12th Bliaut Corsage", "Bliaut Corset"
                AppendListItem("Clean finish one long side of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams.", sBodyText)

            Case "12th Bliaut 3"
                AppendListItem("Clean finish one long side and one short side on each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the CORSAGE center back seams with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the lace facing top edge to match the neckline raw edge.", sBodyText)

            Case "15th Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1"
                AppendListItem("Clean finish one long side and both short sides of each facing section.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center back seams matching the raw edges.", sBodyText)

            Case Else
                AppendListItem("Clean finish one long side and one short side of each facing section.", sBodyText)
                AppendListItem("Stitch a row of reinforcement stitches along the seamline for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking on the center front Or center back where the lace closure will be sewn.", sBodyText)
                AppendListItem("Clip the seam allowance to but Not through the reinforcement stitches at the rectangle marking.", sBodyText)
                AppendListItem("With RIGHT sides together, pin each facing to the garment center seams (front Or back, as desired) with the unfinished short side at the top and slightly above the neckline raw edge.", sBodyText)
                AppendListItem("Trim the lace facing top edge to match the neckline raw edge.", sBodyText)

        End Select
        AppendListItem("Stitch the facing section to the garment along the seamlines.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the facings to the inside and press.", sBodyText)
        AppendListItem("Topstitch Or slip stitch the long finished edge to the garment as desired.", sBodyText)
        AppendListItem("OPTIONAL: stitch casings and insert boning.", sBodyText)
        AppendListItem("Evenly space and attach the desired number of hooks and eyes. Hooks should be about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)

        ' The named styles skip the center seam items and leave sSeam empty; every other style
        ' adds them and sets sSeam.
        Select Case udtStyleText.UStyle
            Case "12th Bliaut 1", "12th Bliaut 3", "12th Bliaut Corsage", "15th Gown", "16th Mid Gown", "16th Late Gown", "17th Early Gown 1", "Bliaut Corset"
            Case Else
                sSeam = "Seam"
                AppendListItem("With RIGHT sides together, stitch the center seam from the garment hem to the rectangle marking.", sBodyText)
                AppendListItem("Finish the seam allowance as desired and press the seams.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' The image is always a CLOSURES file: "15th Gown" gives HKSFaced.png, while an unlisted
        ' style gives HKSFacedSeam.png. Unlike the faced routine, there is no HISTORIC\GENERAL
        ' branch.
        sImageName = udtImagePath.GuideSheets & "CLOSURES\HKSFaced" & sSeam & ".png"

        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Step for attaching closure hardware. An optional boning list always comes first, followed by
    ''' eyelet and hook lists depending on the front and back closure abbreviations.
    ''' </summary>
    Friend Sub AttachEyeletsAndHooks(ByRef sBodyText As String)

        sFClosure = GetGSCenterFrontClosureAbbr()
        sBClosure = GetGSCenterBackClosureAbbr()

        giStepCounter += 1
        sStepTitle = "Attach Closures"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("OPTIONAL - Insert Boning", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch casings on each side of the center line.", sBodyText)
        AppendListItem("Cut boning slightly shorter than the length of the casing and minus the neckline seam allowance.", sBodyText)
        AppendListItem("Insert boning into casings.", sBodyText)
        AppendListItem("Stitch across the bottom of the casings to secure boning.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Either closure being "LAC" adds the eyelet list. The hook list below is tested
        ' separately, so a front "LAC" with a back "HKS" gets both lists, and neither list appears
        ' when no closure is "LAC" or "HKS".
        If sFClosure = "LAC" Or sBClosure = "LAC" Then
            InsertStepLabel("Attach Eyelets", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Evenly space and attach the desired number of eyelets or buttonholes down the center of each facing.", sBodyText)
            AppendListItem("Eyelets should be spaced about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If sFClosure = "HKS" Or sBClosure = "HKS" Then
            InsertStepLabel("Attach Hooks and Eyes", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Evenly space and attach the desired number of hooks and eyes.", sBodyText)
            AppendListItem("Hooks and eyes should be space about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        ' Both images are placed whatever the closure types. Lining value 2 picks the Lined file
        ' for each, and any other value picks the Faced file.
        If udtStyle.Lining = 2 Then
            sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACAttachLined.png"
        Else
            sImageName1 = udtImagePath.GuideSheets & "CLOSURES\LACAttachFaced.png"
        End If
        If udtStyle.Lining = 2 Then
            sImageName2 = udtImagePath.GuideSheets & "CLOSURES\HKSAttachLined.png"
        Else
            sImageName2 = udtImagePath.GuideSheets & "CLOSURES\HKSAttachFaced.png"
        End If
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Eyelets", "Hooks and Eyes")
    End Sub

    ''' <summary>
    ''' Shorter hook-only attachment step: one list that folds the optional boning into a single
    ''' item, then one image chosen by Lining as in AttachEyeletsAndHooks.
    ''' </summary>
    Friend Sub AttachHooks(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Hooks and Eyes"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("OPTIONAL: Stitch casings on each side of the center line and insert boning.", sBodyText)
        AppendListItem("Evenly space and attach the desired number of hooks and eyes. Hooks and eyes should be space about " & SetUnitTextPositions("3/4", "2") & " apart.", sBodyText)
        CreateNumberedList(sBodyText)

        If udtStyle.Lining = 2 Then
            sImageName = udtImagePath.GuideSheets & "CLOSURES\HKSAttachLined.png"
        Else
            sImageName = udtImagePath.GuideSheets & "CLOSURES\HKSAttachFaced.png"
        End If
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
