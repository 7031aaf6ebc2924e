' Builds the pant center-seam, sideseam and inseam steps of a guide sheet by appending step
' titles, labels, notes and numbered list items to the caller's sBodyText, and by placing
' illustrations. Global style codes and texts (udtStyle, udtStyleText, udtSetting) and the
' gbSmallPatterns flag pick the branch, and small patterns are handed to the WTD routines. Each
' entry that opens a step bumps the shared giStepCounter and inserts an image divider and a title.
' It then writes one or more lists, each opened with SetListCounter and closed with
' CreateNumberedList. SewPantInseams adds only a label and a list, so it must follow a step that
' another routine has already opened.
Option Explicit On

Module modGSPantSeams

    ''' <summary>
    ''' Span passed to every SetListCounter call that opens a list in this module, so all lists here
    ''' use the same value.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Image paths built in SewPantCenterSeams; being module-level, they keep the last paths built
    ''' until the next call overwrites them.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Title of the step being opened; it is assigned just before each InsertStepTitle call.
    ''' </summary>
    Private sStepTitle As String = ""
    Private sStyle As String = ""

    ''' <summary>
    ''' Writes one "Center Seams" step: a front list unless the closure skips it, a back list, then
    ''' the matching images. Small patterns leave early through SewWTDPantCenterSeams without
    ''' touching giStepCounter here. The front zipper wording applies when LClosure is 2 and the
    ''' back zipper wording when it is 1; any other code gets a plain seam list.
    ''' </summary>
    Friend Sub SewPantCenterSeams(ByRef sBodyText As String)

        Dim sCFAbbr As String = ""
        Dim sCBAbbr As String = ""
        ' Fetched before the small-pattern check, although only the full-size path uses it, to
        ' build the image file names.
        Dim sCenterStyle As String = GetGSPantsCentersStyle()

        If gbSmallPatterns Then
            SewWTDPantCenterSeams(sBodyText)
            Exit Sub
        Else
            ' Fills both abbreviations by reference; on the small-pattern path they are never
            ' filled, but that path leaves before they are used.
            GetGSPantsCFClosureAbbr(sCFAbbr, sCBAbbr)
        End If

        ' Each step opened in this module bumps the shared counter once, here before the divider
        ' and the title.
        giStepCounter += 1
        sStepTitle = "Center Seams"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyle.LClosure

            ' Closure codes 9 and 14 write no front list at all; the back list below is still
            ' written for every closure code.
            Case 9, 14
                'N\A

            Case Else
                'Front
                InsertStepLabel("Sew Center Front Seam", sBodyText)

                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                ' Nested test on the same code: 2 selects the front zipper steps, which stitch
                ' only to the zipper marking and baste from there to the neckline.
                Select Case udtStyle.LClosure
                    Case 2 'Zipper
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the fronts together at center front seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the neckline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                End Select

                'End list
                CreateNumberedList(sBodyText)

        End Select

        '************BACK***************
        InsertStepLabel("Sew Center Back Seam", sBodyText)

        'Start a list
        SetListCounter(True, sColSpan, sBodyText)

        ' Back zipper wording applies only for closure code 1, so a code 2 front zipper still gets
        ' the plain back seam list.
        Select Case udtStyle.LClosure
            Case 1 'Zipper
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the backs together at center back seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the waistline.", sBodyText)
                AppendListItem("Stitch along the seamline from the crotch point to the waistline.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
        End Select

        'End list
        CreateNumberedList(sBodyText)

        ' With ZipperType 2, any center style other than Classic or Yoked is replaced by Classic,
        ' so both image file names below are built with Classic for it.
        If udtSetting.ZipperType = 2 Then
            If Not sCenterStyle = "Classic" And Not sCenterStyle = "Yoked" Then sCenterStyle = "Classic"
        End If

        ' Only a back image is placed when the closure skips the front list (9 or 14) or its text
        ' is Fly Front. The Fly Front text test is not part of the front-list condition above, so
        ' a Fly Front with another code gets front steps but only the back image.
        If udtStyle.LClosure = 9 Or udtStyle.LClosure = 14 Or udtStyleText.LClosure = "Fly Front" Then
            ' File name is the abbreviation, then the center style, then the CF or CB suffix,
            ' under the GuideSheets CENTERS folder; for example, style Classic gives a name ending
            ' in ClassicCB.png, preceded by the back abbreviation.
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\" & sCBAbbr & sCenterStyle & "CB.png"
            PlaceImageWithCaptionAbove(sImageName, "Back")
        Else
            'FRONT & BACK
            sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\" & sCFAbbr & sCenterStyle & "CF.png"
            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\" & sCBAbbr & sCenterStyle & "CB.png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End If

    End Sub

    ''' <summary>
    ''' Routes the sideseam step by style text, pattern size, pocket and closure, in that order, and
    ''' the first match wins. Panel and no-sideseam styles are tested before gbSmallPatterns, so
    ''' small patterns of those styles also get only the inseam step and pictures.
    ''' </summary>
    Friend Sub SewPantsSideseams(ByRef sBodyText As String)

        Select Case udtStyleText.LStyle
            Case "No Sideseam", "No Ss Boyfriend", "Panel", "Side Panel"
                SewPantInseamsOnly(sBodyText)
                PantSideseamPics()
                Exit Sub
        End Select

        ' Small patterns that are not panel or no-sideseam styles leave here for the WTD routine,
        ' before the pocket and closure checks.
        If gbSmallPatterns Then
            SewWTDPantSideClosuresSideseams(sBodyText)
            Exit Sub
        End If

        ' Pocket code 3 also writes only the inseam step and pictures, with no sideseam list.
        If udtStyle.LPocket = 3 Then
            SewPantInseamsOnly(sBodyText)
            PantSideseamPics()
            Exit Sub
        End If

        ' Side Placket style goes to the closure routine whatever LClosure holds.
        If udtStyleText.LStyle = "Side Placket" Then

            PantSideClosuresSideseams(sBodyText)

        Else
            Select Case udtStyle.LClosure

                ' Side zipper, side placket and side gusset closures (6, 15, 16) get their
                ' sideseam wording from PantSideClosuresSideseams, which opens its own step.
                Case 6, 15, 16
                    PantSideClosuresSideseams(sBodyText)
                    Exit Sub

            End Select

            ' Only closures without side openings reach here, so this one step holds the sideseam
            ' list, the inseam list and the pictures.
            giStepCounter += 1
            sStepTitle = "Sew Sideseams and Inseam"

            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            Select Case udtStyleText.LStyle
                Case "Side Panel", "Panel"
                    InsertStepLabel("Sew Panel Seams", sBodyText)

                    'Start a list
                    SetListCounter(True, sColSpan, sBodyText)

                    AppendListItem("With RIGHT sides together, pin the front sideseam to the panel seam.", sBodyText)
                    AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the back sideseam to the panel seam.", sBodyText)
                    AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press panel seams.", sBodyText)

                    'End list
                    CreateNumberedList(sBodyText)

                Case "No Sideseam"
                    If Not udtStyle.LWaist = 1 Then

                        InsertStepLabel("Sew Sideseams", sBodyText)

                        'Start a list
                        SetListCounter(True, sColSpan, sBodyText)

                        AppendListItem("With RIGHT sides together, stitch the darts in the sideseams.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press darts.", sBodyText)

                        'End list
                        CreateNumberedList(sBodyText)

                    End If

                Case "No Ss Boyfriend"
                    'NA
                Case Else
                    ' Regular styles get one sideseam list, sewn full length from hem to
                    ' waistline.
                    InsertStepLabel("Sew Sideseams", sBodyText)

                    'Start a list
                    SetListCounter(True, sColSpan, sBodyText)

                    AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols and hiplines.", sBodyText)
                    AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press sideseams.", sBodyText)

                    'End list
                    CreateNumberedList(sBodyText)

            End Select

            ' Inseam is added under the same step as a second label and list, then the pictures
            ' are placed.
            SewPantInseams(sBodyText)
            PantSideseamPics()

        End If

    End Sub

    ''' <summary>
    ''' Writes a sideseam-and-inseam step for side closures and repeats the small-pattern check, so
    ''' a direct call still hands small patterns to the WTD routine. The Side Placket style is
    ''' handled first by its style text. Otherwise LClosure picks placket (15), gusset (16) or
    ''' zipper (6), each followed by the inseam label and list. Any other closure code gets only the
    ''' title and the pictures.
    ''' </summary>
    Friend Sub PantSideClosuresSideseams(ByRef sBodyText As String)

        If gbSmallPatterns Then
            SewWTDPantSideClosuresSideseams(sBodyText)
            Exit Sub
        End If

        giStepCounter += 1
        sStepTitle = "Sew Sideseams and Inseam"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Side Placket"
                InsertStepLabel("Sew Sideseams", sBodyText)

                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                AppendListItem("Interface the placket sections, if desired.", sBodyText)
                ' Style placket: both front and back seam allowances are folded and topstitched,
                ' and no sideseam is stitched closed, unlike closure 15 below.
                AppendListItem("Turn under the seam allowances on each side of the front and back and press.  Trim the seam allowances to one half the width.", sBodyText)
                AppendListItem("Fold each side of the seam along the marked foldlines encasing the raw edges and press.", sBodyText)
                AppendListItem("Top stitch close to the folded edge.", sBodyText)
                AppendListItem("Attach snaps, buttons, snap tape, or hook and loop tape as desired.", sBodyText)

                'End list
                CreateNumberedList(sBodyText)

                SewPantInseams(sBodyText)
                PantSideseamPics()

                Exit Sub

            Case Else
                Select Case udtStyle.LClosure

                    ' Placket closure: the placket edges are finished first, then front and back
                    ' are joined only from hem to hipline, leaving the placket open above it.
                    Case 15 'Side placket
                        InsertStepLabel("Sew Sideseams", sBodyText)

                        'Start a list
                        SetListCounter(True, sColSpan, sBodyText)

                        AppendListItem("Interface the placket sections, if desired.", sBodyText)
                        AppendListItem("Turn under the seam allowance on the front and back placket and press.  Trim the seam allowances to one half the width.", sBodyText)
                        AppendListItem("Fold each side of the seam along the marked foldlines encasing the raw edges and press.", sBodyText)
                        AppendListItem("Top stitch close to the folded edge.", sBodyText)
                        AppendListItem("Attach snaps, buttons, snap tape, or hook and loop tape as desired.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the sideseams matching marking symbols and hiplines.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hem to the marked hipline and back stitch.  Repeat for the other sideseam if desired or trim off the placket.", sBodyText)
                        AppendListItem("Clip the seam allowance at the hipline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseams.", sBodyText)


                        'End list
                        CreateNumberedList(sBodyText)

                        SewPantInseams(sBodyText)

                    Case 16 'Side gusset
                        InsertStepLabel("Sew Sideseams", sBodyText)
                        ' Note matches the "Repeat for the other sideseam, if desired" item below,
                        ' since the gusset may go in one or both sideseams.
                        InsertNote("A side gusset can be sewn to both sideseams or just one sideseam, as desired.", sBodyText)

                        'Start a list
                        SetListCounter(True, sColSpan, sBodyText)

                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols and hiplines.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hem to the side gusset marking at the hipline back stitching to secure.  Repeat for the other sideseam, if desired.", sBodyText)
                        AppendListItem("Clip the seam allowance at the gusset marking.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press sideseams open.", sBodyText)

                        'End list
                        CreateNumberedList(sBodyText)

                        SewPantInseams(sBodyText)

                    Case 6 'Side zipper
                        ' ZipperType 2 is the invisible zipper: only the RIGHT sideseam is
                        ' stitched now and the LEFT waits for the zipper. Any other type has the
                        ' LEFT seam basted above the zipper marking and pressed open, then the
                        ' RIGHT seam stitched.
                        If udtSetting.ZipperType = 2 Then 'invisible zipper
                            InsertStepLabel("Sew Sideseams", sBodyText)
                            InsertNote("The LEFT sideseam is stitched after the zipper is inserted.", sBodyText)

                            'Start a list
                            SetListCounter(True, sColSpan, sBodyText)

                            AppendListItem("Stitch the RIGHT sideseams along the seamline from the hem to the waistline.", sBodyText)
                            AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)

                            'End list
                            CreateNumberedList(sBodyText)

                        Else 'polyester zipper
                            InsertStepLabel("Sew Sideseams", sBodyText)

                            'Start a list
                            SetListCounter(True, sColSpan, sBodyText)

                            AppendListItem("Mark the location for the zipper on the LEFT sideseam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the front to the back along the LEFT sideseam matching marking symbols and hiplines.", sBodyText)
                            AppendListItem("Stitch along the LEFT seamline from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                            AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                            AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                            AppendListItem("Press the LEFT sideseam open.", sBodyText)
                            AppendListItem("Stitch along the seamline from the hem to the waistline on the RIGHT sideseam.", sBodyText)
                            AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)

                            'End list
                            CreateNumberedList(sBodyText)
                        End If


                        SewPantInseams(sBodyText)

                End Select

                ' Pictures follow whichever closure case ran, including codes with no matching
                ' case, which then get only the title before them.
                PantSideseamPics()

        End Select


    End Sub

    ''' <summary>
    ''' Writes inseams as a step of its own, bumping giStepCounter and adding the divider and title
    ''' with no step label; the callers use it where no sideseam is sewn. Its list text matches
    ''' SewPantInseams, so wording changes belong in both.
    ''' </summary>
    Private Sub SewPantInseamsOnly(ByRef sBodyText As String)

        Dim bGusset As Boolean = True

        giStepCounter += 1
        sStepTitle = "Sew Inseam"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Case bGusset compares PantGusset with True, so this acts as an If on the gusset flag.
        ' The gusset list stitches only up to the filled circle, leaving the opening where the
        ' gusset is inserted.
        Select Case udtStyle.PantGusset
            Case bGusset

                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams and the filled circle markings as shown below.", sBodyText)
                AppendListItem("Stitch from the hemline to the filled circle marking and repeat for the other pant leg.", sBodyText)
                AppendListItem("Open out the inseam and insert the gusset matching the marking symbols.", sBodyText)
                AppendListItem("Stitch in place and stitch again 1/8 inch out from the seam line to reinforce the gusset.", sBodyText)
                AppendListItem("Apply desired seam finish and press seams open.", sBodyText)

                'End list
                CreateNumberedList(sBodyText)


            ' Without a gusset the whole inseam is stitched from crotch point to hem, and the seam
            ' is pressed flat rather than open.
            Case Else
                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)

                'End list
                CreateNumberedList(sBodyText)


        End Select


    End Sub

    ''' <summary>
    ''' Adds only an Inseam label and list to the step the caller has already opened; it changes
    ''' neither giStepCounter nor the title, and callers place the pictures afterwards.
    ''' </summary>
    Friend Sub SewPantInseams(ByRef sBodyText As String)

        Dim bGusset As Boolean = True

        InsertStepLabel("Sew Inseam", sBodyText)

        ' Same gusset test as in SewPantInseamsOnly: a PantGusset of True picks the gusset list,
        ' anything else the plain one.
        Select Case udtStyle.PantGusset
            Case bGusset

                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams and the filled circle markings as shown below.", sBodyText)
                AppendListItem("Stitch from the hemline to the filled circle marking and repeat for the other pant leg.", sBodyText)
                AppendListItem("Open out the inseam and insert the gusset matching the marking symbols.", sBodyText)
                AppendListItem("Stitch in place and stitch again 1/8 inch out from the seam line to reinforce the gusset.", sBodyText)
                AppendListItem("Apply desired seam finish and press seams open.", sBodyText)

                'End list
                CreateNumberedList(sBodyText)


            Case Else
                'Start a list
                SetListCounter(True, sColSpan, sBodyText)

                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)

                'End list
                CreateNumberedList(sBodyText)


        End Select
    End Sub


End Module
