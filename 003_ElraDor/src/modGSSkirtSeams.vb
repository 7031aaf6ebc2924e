' Builds the numbered sewing steps for a skirt's center front, center back and side seams,
' appending each one to the caller's text buffer passed ByRef. When gbSmallPatterns is set, each
' public routine hands off to its WTD counterpart and does nothing else. Otherwise it advances
' giStepCounter, inserts a divider and step title, and chooses a list of instructions from the
' lower closure code, kick or box pleat flags and zipper type. Each list is opened with
' SetListCounter, filled with AppendListItem and closed with CreateNumberedList, and only then is
' an illustration placed. The image path is built from the closure abbreviation, the style or yoke
' name and a seam-specific suffix. The module-level strings are scratch values that every routine
' overwrites, so no routine depends on what an earlier one left in them.
Option Strict Off
Option Explicit On

Imports System

Module modGSSkirtSeams

    ''' <summary>
    ''' Image paths shared by all routines in the module. Each routine assigns them just before
    ''' placing the picture, so a stale value from an earlier step is never reused.
    ''' </summary>
    Dim sImageName As String = ""
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""
    Dim sImageName3 As String = ""
    ''' <summary>
    ''' Set to the step heading just before InsertStepTitle is called.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' Passed to every SetListCounter call, so every numbered list here gets the same fixed "3".
    ''' </summary>
    Dim ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Holds the skirt style name or the side closure abbreviation. These are fetched at the start
    ''' of a step and read only when the image path is built.
    ''' </summary>
    Dim sStyle As String = ""
    Dim sClosure As String = ""

    ''' <summary>
    ''' Appends the center front seam step. The closure code chooses a zipper or a plain-seam list,
    ''' and the front kick pleat flag chooses which zipper list and which picture are used.
    ''' </summary>
    Friend Sub SewSkirtCenterFrontSeam(ByRef sBodyText As String)

        ' On small patterns the WTD routine produces the whole step, and this routine neither
        ' advances the counter nor adds a title.
        If gbSmallPatterns = True Then
            SewWTDSkirtCenterFrontSeam(sBodyText)
        Else
            ' The counter is advanced once per emitted step, before the title is written.
            giStepCounter += 1
            sStepTitle = "Center Front Seam"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)
            ' Both values are needed only for the style-based picture at the end, so the kick
            ' pleat branch never reads them.
            sStyle = GetGSSkirtCentersName()
            sClosure = GetGSLowerClosureAbbr()
            ' Closure codes 2, 9 and 14 put the zipper in the center front seam. Every other code
            ' gets the three-item plain seam list.
            Select Case udtStyle.LClosure
                Case 2, 9, 14
                    ' A kick pleat changes the stitching order. The upper seam is basted for the
                    ' zipper, and the stitching pivots across the top of the pleat.
                    If udtStyle.FKickPleat = True Then
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body " _
                                        & "typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finish prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, baste the center front seam line from the zipper marking to the waistline.", sBodyText)
                        AppendListItem("Stitch from the zipper marking down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                        AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                        sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\SkirtKickPleatZipper.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        ' Leaving here skips the style-based picture below, so the kick pleat
                        ' zipper case shows only the single fixed pleat picture.
                        Exit Sub
                    Else
                        ' The zipper without a kick pleat is stitched up from the hem to the
                        ' marking, and the part above is basted. This branch falls through to the
                        ' style-based picture.
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body " _
                                        & "typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the fronts together along the center front seam.", sBodyText)
                        AppendListItem("Stitch along the center front seam from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                        AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                        AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                        AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If
                ' No front zipper, so the seam is sewn in one pass from hem to waist.
                Case Else
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the waistline.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the center front seam.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select
            ' A yoked skirt uses the yoke name in place of the style name. For example, a yoke
            ' text of "Round" gives ...\CENTERS\ followed by the closure abbreviation and then
            ' YokedRoundCFSeam.png.
            If udtStyleText.LStyle = "Yoked" Then
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" _
                             & udtStyleText.LYoke & "CFSeam.png"
            Else
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CFSeam.png"
            End If
            ' The caption is always passed empty, so the picture appears without text.
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    ''' <summary>
    ''' Appends the center back seam step. It follows the same pattern as the center front routine,
    ''' but the zipper list is used only for closure code 1 and is chosen with the back kick pleat
    ''' flag.
    ''' </summary>
    Friend Sub SewSkirtCenterBackSeam(ByRef sBodyText As String)

        ' Small patterns delegate the whole step, as in the front seam routine.
        If gbSmallPatterns = True Then
            SewWTDSkirtCenterBackSeam(sBodyText)
        Else
            giStepCounter += 1
            sStepTitle = "Center Back Seam"
            sStyle = GetGSSkirtCentersName()
            sClosure = GetGSLowerClosureAbbr()
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)
            ' Closure code 1 is the only code that puts the zipper in the center back seam here.
            ' All other codes fall to the plain seam list.
            Select Case udtStyle.LClosure
                Case 1
                    ' Selecting on a Boolean covers both values, so one of the two zipper lists is
                    ' always emitted for code 1.
                    Select Case udtStyle.BKickPleat
                        Case False
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest " _
                            & "part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the back together along the center back seam.", sBodyText)
                            AppendListItem("Stitch along the center back seam from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                            AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                            AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                            AppendListItem("Press the center back seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                        Case True
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of " _
                                        & "the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finish prior to inserting the zipper.", sBodyText)
                            ' Basting and stitching are merged into one item here, so this list
                            ' has six items where the front kick pleat list has seven.
                            AppendListItem("Baste the center back seam line from the zipper marking to the waistline.  Stitch from the zipper marking down to the " _
                                        & "corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                            AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                            AppendListItem("Press the center back seam open and the kick pleat to one side.", sBodyText)
                            AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                            CreateNumberedList(sBodyText)
                            sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\SkirtKickPleatZipper.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            ' As on the front, the kick pleat zipper shows only the fixed pleat
                            ' picture and skips the style and train logic below.
                            Exit Sub
                    End Select
                Case Else
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the waistline.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the center back seam.", sBodyText)
                    CreateNumberedList(sBodyText)
            End Select

            ' For yoked skirts a Draped yoke reuses the Straight center back picture, and any
            ' other yoke name is inserted into the file name.
            If udtStyleText.LStyle = "Yoked" Then
                If udtStyleText.LYoke = "Draped" Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "YokedStraightCBSeam.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" _
                                    & udtStyleText.LYoke & "CBSeam.png"
                End If
            Else
                ' TrainStyle 1 replaces the closure and style picture with one fixed train
                ' picture, whatever the closure code.
                If udtStyle.TrainStyle = 1 Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\SkirtTrainCutOnCB.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CBSeam.png"
                End If
            End If
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    ''' <summary>
    ''' Appends the side seam step. It routes to the box pleat routine, skips draped yokes, may emit
    ''' a fishtail hem step first, and then picks a list from the closure code and zipper type.
    ''' </summary>
    Friend Sub SewSkirtSideseams(ByRef sBodyText As String)

        If gbSmallPatterns = True Then
            SewWTDSkirtSideseams(sBodyText)
        Else
            ' Box pleated sides are handled entirely by SewSideBoxPleat, which advances the
            ' counter and writes its own title and pictures.
            If udtStyle.SsBoxPleat = True Then
                SewSideBoxPleat(sBodyText)
            Else
                ' A Draped yoke gets no side seam step at all, and the counter is left unchanged.
                If udtStyleText.LYoke = "Draped" Then
                    Exit Sub
                End If
                ' The fishtail hem routine runs before this step's counter increment and title, so
                ' anything it writes comes ahead of the side seam step.
                If udtStyle.HemShape = 10 Then SewFishtailHem(sBodyText)
                giStepCounter += 1
                sStepTitle = "Sew Skirt Side Seams"
                ' Side seams use the skirt name and the side closure abbreviation, not the centers
                ' name and lower closure abbreviation used by the center seam routines.
                sStyle = GetGSSkirtName()
                sClosure = GetGSLowerSideClosureAbbr()
                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)
                ' Closure code 6 puts the zipper in the LEFT sideseam, so the two sides get
                ' different instructions. All other codes stitch both sides alike.
                Select Case udtStyle.LClosure
                    Case 6
                        ' With ZipperType 2 only the RIGHT seam is sewn in this step, and the LEFT
                        ' seam is left unsewn.
                        If udtSetting.ZipperType = 2 Then
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Stitch the RIGHT sideseam along the seamline from the hem to the waistline.", sBodyText)
                            AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)
                            CreateNumberedList(sBodyText)
                        ElseIf udtSetting.ZipperType = 3 Then
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Stitch the RIGHT sideseam along the seamline from the hem to the waistline.", sBodyText)
                            AppendListItem("BASTE the LEFT sideseam along the seamline from the hem to the waistline.", sBodyText)
                            AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)
                            AppendListItem("Apply desired seam finish to the LEFT sideseam and press seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                        Else
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the LEFT sideseam. The zipper length must extend just past the fullest part of " _
                                            & "the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("With RIGHT sides together, pin the front to the back along the sideseams matching marking symbols and hiplines.", sBodyText)
                            AppendListItem("Stitch along the LEFT seamline from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                            AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                            AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                            AppendListItem("Press the LEFT sideseam open.", sBodyText)
                            AppendListItem("Stitch along the seamline from the hem to the waistline on the RIGHT sideseam.", sBodyText)
                            AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)
                            CreateNumberedList(sBodyText)
                        End If
                    ' Both sideseams are stitched from hem to waist in one pass.
                    Case Else
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the front to the back at sideseams matching marking symbols and hiplines.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press sideseams.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select
                ' The picture comes from the SIDE folder. Yoked skirts use the yoke name in place
                ' of the skirt name, as in the center seam routines.
                If udtStyleText.LStyle = "Yoked" Then
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & "Yoked" _
                        & udtStyleText.LYoke & "Sideseams.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & sStyle & "Sideseams.png"
                End If
                PlaceImageWithCaptionAbove(sImageName, "")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Emits the side seam step for skirts with side box pleats. It does not check gbSmallPatterns
    ''' or a draped yoke itself, so those checks happen only when it is reached through
    ''' SewSkirtSideseams.
    ''' </summary>
    Friend Sub SewSideBoxPleat(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Skirt Side Seams"
        sStyle = GetGSSkirtName()
        sClosure = GetGSLowerSideClosureAbbr()
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Closure code 6 has a LEFT side zipper, so that side's stitching must stop at the zipper
        ' or start below it.
        Select Case udtStyle.LClosure
            Case 6
                ' ZipperType 2 has no marking or basting. The LEFT seam is stitched only after the
                ' zipper is in, working down from it to the pleat.
                If udtSetting.ZipperType = 2 Then
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Clean finish the raw side edges of the pleats.", sBodyText)
                    AppendListItem("Stitch the RIGHT sideseam from the top of the seamline down to the rectangle marking and pivot stitching along the top and side of the pleat, as shown.", sBodyText)
                    AppendListItem("After the zipper has been inserted, stitch the LEFT sideseam from the zipper down to the rectangle marking and pivot stitching along the top and side of the pleat, as shown.", sBodyText)
                    AppendListItem("Baste along the pleat foldline below the rectangle marking down to the hem.", sBodyText)
                    AppendListItem("Apply any desired seam finish and clip diagonally to the rectangle marking.", sBodyText)
                    AppendListItem("Open out the garment and press the sideseams open above the rectangle marking.", sBodyText)
                    AppendListItem("Press the pleats to one side and remove the basting stitches.", sBodyText)
                    CreateNumberedList(sBodyText)
                Else
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Mark the location for the zipper on the LEFT sideseam. The zipper length must extend just past the fullest part of the lower body " _
                                    & "typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                    AppendListItem("Clean finish the raw side edges of the pleats.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the front to the back along the sideseams matching marking symbols and hiplines.", sBodyText)
                    ' The LEFT seam is stitched from the zipper marking down to the pleat, and then
                    ' the section above is basted from the zipper marking. The basting covers only
                    ' the part of the seam the stitching leaves open, so the step order matters for
                    ' the sewer.
                    AppendListItem("Stitch the LEFT sideseam from the zipper marking down to the rectangle marking and pivot stitching along the top and side of the pleat, as shown.", sBodyText)
                    AppendListItem("Baste the LEFT seam line from the zipper marking to the top of the seamline.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                    AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                    AppendListItem("Stitch the RIGHT sideseam from the top of the seamline down to the rectangle marking and pivot stitching along the top and side of the pleat, as shown.", sBodyText)
                    AppendListItem("Baste along the pleat foldline below the rectangle marking down to the hem.", sBodyText)
                    AppendListItem("Apply any desired seam finish and clip diagonally to the rectangle marking.", sBodyText)
                    AppendListItem("Open out the garment and press the sideseams open above the rectangle marking.", sBodyText)
                    AppendListItem("Press the pleats to one side and remove the basting stitches.", sBodyText)
                    CreateNumberedList(sBodyText)
                End If
            ' Without a side zipper both seams are stitched from the top down to the pleat in one
            ' instruction.
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Clean finish the raw side edges of the pleats.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the back at sideseams matching marking symbols and hiplines and pleats.", sBodyText)
                AppendListItem("Stitch along the seamline from the top of the seamline down to the rectangle marking and pivot stitching along the top and side of the pleat, as shown.", sBodyText)
                AppendListItem("Baste along the pleat foldline below the rectangle marking down to the hem.", sBodyText)
                AppendListItem("Apply any desired seam finish and clip diagonally to the rectangle marking.", sBodyText)
                AppendListItem("Open out the garment and press the sideseams open above the rectangle marking.", sBodyText)
                AppendListItem("Press the pleats to one side and remove the basting stitches.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select
        ' The first picture depends on the side closure abbreviation, while the second is one
        ' shared finishing picture for every closure.
        sImageName1 = udtImagePath.GuideSheets & "SEAMS\PLEATS\" & sClosure & "SkirtSidePleat.png"
        sImageName2 = udtImagePath.GuideSheets & "SEAMS\PLEATS\SkirtSidePleatFinish.png"

        ' Both pictures are placed side by side with empty captions. This is the only step in the
        ' module that uses the two-image layout.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

End Module
