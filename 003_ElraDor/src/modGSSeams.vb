''' <summary>
''' Builds the seam-sewing steps of a garment guide sheet: center seams, kick pleats, shoulder,
''' side, waistline, midriff, slit, yoke and peplum seams, and the dolman gusset. Each step method
''' advances the shared giStepCounter, inserts an image divider and a step title, and opens a list
''' with SetListCounter. It then appends instruction lines chosen from udtStyle, udtStyleText and
''' udtSetting, closes the list with CreateNumberedList, and places pictures. All text accumulates
''' in the ByRef sBodyText passed down by the caller, so the caller's call order is the order the
''' steps appear. Jumpsuits, swimwear and small patterns are handed to other routines.
''' </summary>
Module modGSSeams
    ''' <summary>
    ''' Shared holder for the picture path. Each method that shows a fixed picture overwrites it
    ''' just before calling PlaceImageWithCaptionAbove, so no method in this module relies on a
    ''' value left by an earlier step.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Shared step title, overwritten by each step method before InsertStepTitle. SewYokeSeams
    ''' declares a local of the same name, so that method does not touch this field.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter and SetBulletListCounter call in this module.
    ''' Because it is ReadOnly and shared, changing this one value changes the span of all lists
    ''' these steps produce.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Front and back closure abbreviations, filled at the start of the general route of
    ''' SewUpperCenterSeams. The center-seam branches compare them with the literal "ZIP". They keep
    ''' the values from the most recent call until that method runs again.
    ''' </summary>
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    ''' <summary>
    ''' Waist-fit text. Both SewUpperCenterSeams and SewSideseamSlits reload it from GetGSWaistFit
    ''' before use, so neither depends on the other having run first.
    ''' </summary>
    Private sWaistFit As String = ""
    ''' <summary>
    ''' Garment type text, loaded from GetGSGarmentType on the general route of SewUpperCenterSeams.
    ''' </summary>
    Private sGarment As String = ""
    ''' <summary>
    ''' Writes the "Center Seams" step. Jumpsuits, swimwear and bodysuits are checked first and go
    ''' to SewJumpsuitCenterSeams, so a Bodysuit with gbSmallPatterns set still takes the jumpsuit
    ''' routine. Other small patterns go to SewWTDUpperCenterSeams. Only the remaining garments get
    ''' the step built here, and only that route advances the counter in this method and calls
    ''' UpperCenterSeamsPics.
    ''' </summary>
    Friend Sub SewUpperCenterSeams(ByRef sBodyText As String)
        If giGarmentType = gtJumpsuit Or giGarmentType = gtSwimwear Or udtStyleText.UStyle = "Bodysuit" Then

            SewJumpsuitCenterSeams(sBodyText)
        ElseIf gbSmallPatterns Then
            SewWTDUpperCenterSeams(sBodyText)

        Else
            ' The four lookups are refreshed on each call before any text is written. The ZIP
            ' tests below therefore compare against the current style's closures, not against
            ' values an earlier call left in the module fields.
            sGarment = GetGSGarmentType()
            sWaistFit = GetGSWaistFit()
            sFClosure = GetGSFrontClosureAbbr()
            sBClosure = GetGSBackClosureAbbr()
            ' The front center seam flag is raised only when FNeckline is 15 or 40 and UClosure is
            ' 0 or 6. Example: FNeckline 40 with UClosure 6 sets gbGSFCenterSeam, while FNeckline
            ' 40 with UClosure 2 leaves it as it was. This method never sets the flag to False, so
            ' a True left by earlier code survives into the branches below.
            Select Case udtStyle.FNeckline
                Case 15, 40
                    Select Case udtStyle.UClosure
                        Case 0, 6
                            gbGSFCenterSeam = True
                    End Select
            End Select
            ' The back flag has two independent triggers: BNeckline 14 or 35 with BClosure 0, or
            ' CbBackStyle 2 whatever the neckline. Example: BNeckline 20 with CbBackStyle 2 still
            ' gets a back seam. As with the front flag, nothing here resets it to False.
            Select Case udtStyle.BNeckline
                Case 14, 35
                    Select Case udtStyle.BClosure
                        Case 0
                            gbGSBCenterSeam = True
                    End Select
            End Select
            If udtStyle.CbBackStyle = 2 Then
                gbGSBCenterSeam = True
            End If
            ' The counter is advanced before InsertStepTitle. Every step method in this module
            ' keeps that order, so each title is written after its number has moved on.
            giStepCounter += 1
            sStepTitle = "Center Seams"
            InsertImageDivider()

            InsertStepTitle(sStepTitle, sBodyText)
            ' Four routes follow: both closures zipped, front only, back only, or neither. Only
            ' the exact abbreviation "ZIP" selects a zipper route. Any other pair of abbreviations
            ' falls to the final no-zipper branch, which relies solely on the center-seam flags.
            If sFClosure = "ZIP" And sBClosure = "ZIP" Then
                ' ZipperType 0 or 1 gives lists that mark and stitch up to a zipper opening, while
                ' 3 gives basting-only lists for the whole seam. Any other value, for example 2,
                ' matches neither case, so the step keeps its title but gets no label or list on
                ' this route.
                Select Case udtSetting.ZipperType
                    Case 0, 1
                        InsertStepLabel("Center Front  and Center Back Seams", sBodyText)
                        ' With both seams zipped, a kick pleat on either side selects the pleat
                        ' list. Without one, the plain list covers the front and ends by telling
                        ' the reader to repeat the steps on the back seam, so no separate back
                        ' list is needed here.
                        If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finish prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, baste the center seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Stitch the center seamline from the zipper marking down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                            AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                            AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                            AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                            CreateNumberedList(sBodyText)
                        Else
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center seams.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch the center seam along the seamline from the hemline to the zipper marking.", sBodyText)
                            AppendListItem("Baste the center seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                            AppendListItem("Press the center front seam open.", sBodyText)
                            AppendListItem("Repeat the above steps for the center back seam.", sBodyText)
                            CreateNumberedList(sBodyText)
                        End If

                    Case 3
                        InsertStepLabel("Center Front  and Center Back Seams", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Baste the center front seam from hemline to neckline.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        AppendListItem("Baste the center back seam from hemline to neckline.", sBodyText)
                        AppendListItem("Press the center back seam open.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select
            ElseIf sFClosure = "ZIP" Then

                ' Front-only zipper: the front seam follows the same ZipperType rule as above. The
                ' back is then added only when gbGSBCenterSeam is set, that is, when the back
                ' neckline, back closure or back style raised the flag earlier in this method.
                Select Case udtSetting.ZipperType
                    Case 0, 1
                        InsertStepLabel("Center Front  Seam", sBodyText)
                        If udtStyle.FKickPleat Then
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finish prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, baste the center front seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Stitch the center front seamline from the zipper marking down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                            AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                            AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                            AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                            CreateNumberedList(sBodyText)
                        Else
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the hemline to the zipper marking.", sBodyText)
                            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                            AppendListItem("Press the center front seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                        End If

                    Case 3
                        InsertStepLabel("Center Front  Seam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Baste the center front seam from hemline to neckline.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select


                ' Zipperless back seam: with BKickPleat the list stitches from the neckline down
                ' to the pleat corner and secures the pleat. Otherwise it is a plain
                ' hem-to-neckline seam with finish and pressing.
                If gbGSBCenterSeam Then

                    InsertStepLabel("Center Back Seam", sBodyText)
                    If udtStyle.BKickPleat Then

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Stitch the center back seamline from the neckline down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                        AppendListItem("Press the center back seam open and the kick pleat to one side.", sBodyText)
                        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Else

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch center back seam along the seamline from the hemline to the neckline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center back seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If
                End If

            ElseIf sBClosure = "ZIP" Then
                ' Back-only zipper: a front center seam is written only when gbGSFCenterSeam is
                ' set. It is stitched over its full length because no zipper is placed there.
                If gbGSFCenterSeam Then

                    InsertStepLabel("Center Front Seam", sBodyText)
                    If udtStyle.FKickPleat Then

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Stitch the center front seamline from the neckline down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                        AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Else

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch along the center front seam from the hemline to the neckline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If

                End If

                'Always sew center back seam.
                Select Case udtSetting.ZipperType
                    ' The back seam uses the same ZipperType split as the front: 0 or 1 marks and
                    ' stitches to the zipper opening, and 3 bastes the whole seam. Values other
                    ' than 0, 1 and 3 emit no back-seam label or list on this route.
                    Case 0, 1
                        InsertStepLabel("Center Back Seam", sBodyText)
                        If udtStyle.BKickPleat Then
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finish prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, baste the center back seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Stitch the center back seamline from the zipper marking down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                            AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                            AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                            AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                            CreateNumberedList(sBodyText)
                        Else
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the hemline to the zipper marking.", sBodyText)
                            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                            AppendListItem("Press the center back seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                        End If
                    Case 3
                        InsertStepLabel("Center Back Seam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Baste the center back seam from hemline to neckline.", sBodyText)
                        AppendListItem("Press the center back seam open.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select

            Else
                '===================================================================================================
                'Sew Center Seams when no zippers
                'Below Center Front Neckline, Center Front Closure, Center Back Neckline, and Center Back Closure.
                '===================================================================================================

                If gbGSFCenterSeam Then

                    ' Reached only when neither closure is "ZIP". If neither flag is set and
                    ' TrainStyle is not 1, the step ends up as a title with no lists ahead of its
                    ' pictures.
                    InsertStepLabel("Center Front Seam", sBodyText)
                    If udtStyle.FKickPleat Then

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Stitch the center front seamline from the neckline down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                        AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Else
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch along the center front seamline from the hemline to the neckline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If
                End If

                ' TrainStyle 1 forces a back seam on this no-zipper route even when
                ' gbGSBCenterSeam is False. Example: BNeckline 20, BClosure 2 and CbBackStyle 0
                ' leave the flag unset, yet TrainStyle 1 still adds the back seam list.
                If gbGSBCenterSeam Or udtStyle.TrainStyle = 1 Then

                    InsertStepLabel("Center Back Seam", sBodyText)
                    If udtStyle.BKickPleat Then

                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Stitch the center back seamline from the neckline down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
                        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
                        AppendListItem("Press the center front seam open and the kick pleat to one side.", sBodyText)
                        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Else
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch along the center back seamline from the hemline to the neckline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center back seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If
                End If

            End If
            ' Called after every closure branch of the general route, including branches that
            ' wrote only the title.
            UpperCenterSeamsPics()
        End If
    End Sub

    ''' <summary>
    ''' Writes one fixed kick-pleat list, then chooses a picture from the pleat flags. Both flags
    ''' set, or only FKickPleat set, give the center-front picture; only BKickPleat gives the
    ''' center-back picture. With neither flag the instructions are still written but no picture is
    ''' placed.
    ''' </summary>
    Friend Sub SewSheathKickPleat(ByRef sBodyText As String)
        sStepTitle = "Sew Kick Pleat"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the raw edges on each side of the pleat.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center seamline from the neckline down to the corner of the kick pleat pivoting to stitch across the top of the kick pleat.", sBodyText)
        AppendListItem("Clip diagonally into the corner of the kick pleat.", sBodyText)
        AppendListItem("Press the center seam open and the kick pleat to one side.", sBodyText)
        AppendListItem("Top stitch across the top of the kick pleat to secure it in place.", sBodyText)
        CreateNumberedList(sBodyText)
        If udtStyle.FKickPleat And udtStyle.BKickPleat Then
            ' The relative path is appended with no separator, so udtImagePath.GuideSheets must
            ' already end with a path separator for these file names to resolve.
            sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\NCSheathKickPleatCF.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        ElseIf udtStyle.FKickPleat Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\NCSheathKickPleatCF.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        ElseIf udtStyle.BKickPleat Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\NCSheathKickPleatCB.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    ''' <summary>
    ''' Writes the shoulder step unless the front neckline rules it out. FNeckline 20, 22, 33, 12,
    ''' 14, 34 or 35 leaves the method before the counter moves, so nothing is written and later
    ''' step numbers do not skip a value.
    ''' </summary>
    Friend Sub SewShoulderSeams(ByRef sBodyText As String)
        Select Case udtStyle.FNeckline
            Case 20,
                 22,
                 33
                Exit Sub
            Case 12,
                 14,
                 34,
                 35
                Exit Sub
            Case Else
                ' Raglan and Peasant styles hand off to SewRaglanSeams, and a shoulder placket
                ' hands off to SewShoulderPlacket. Those routines write their own steps, so only
                ' the plain shoulder-seam route below calls ShoulderSeamsPics.
                Select Case udtStyleText.UStyle
                    Case "Raglan", "Peasant"
                        SewRaglanSeams(sBodyText)
                    Case Else
                        If udtStyle.ShoulderPlacket Then
                            SewShoulderPlacket(sBodyText)
                        Else
                            sStepTitle = "Shoulder Seams"
                            giStepCounter += 1
                            InsertImageDivider()
                            InsertStepTitle(sStepTitle, sBodyText)
                            ' gbShoulderGathers is a shared global recomputed on each plain run.
                            ' It is True only for FDarts 4 together with FDartShape 3; for
                            ' example, FDarts 4 with FDartShape 2 gives False. It is set even when
                            ' SleeveStyle 22 or 23 later chooses text that ignores it.
                            If udtStyle.FDarts = 4 And udtStyle.FDartShape = 3 Then
                                gbShoulderGathers = True
                            Else
                                gbShoulderGathers = False
                            End If
                            SetListCounter(True, sColSpan, sBodyText)
                            ' SleeveStyle 22 and 23 join front and back along a combined
                            ' shoulder/sleeve seam from sleeve hem to neckline. Other sleeves test
                            ' gbShoulderEase before gbShoulderGathers, so when both are True the
                            ' ease instructions win and the gather instructions are skipped.
                            Select Case udtStyle.SleeveStyle
                                Case 22,
                                     23
                                    AppendListItem("With RIGHT sides, pin the front to the back matching the shoulder/sleeve seams.", sBodyText)
                                    AppendListItem("Stitch from the sleeve hem to the neck line along the seamline.", sBodyText)
                                Case Else
                                    If gbShoulderEase Then
                                        AppendListItem("Stitch one row of basting stitches along the BACK shoulder line between the ease circles.", sBodyText)
                                        AppendListItem("With RIGHT sides, pin the front to the back matching the shoulder seams.", sBodyText)
                                        AppendListItem("Pull up the basting thread to ease the back shoulder seam to the front shoulder seam making certain not to form puckers.", sBodyText)
                                        AppendListItem("Stitch from shoulder edge to neck edge along the seamline.", sBodyText)
                                        AppendListItem("Apply desired seam finish and press shoulder seams flat.", sBodyText)
                                    ElseIf gbShoulderGathers Then
                                        ' SetUnitTextPositions receives an inch fraction and its
                                        ' rounded metric equivalent. Its result is concatenated
                                        ' into the middle of the sentence, so it must return plain
                                        ' text with no list markup.
                                        AppendListItem("Baste two rows of ease stitches along the seamline between the circle markings on the front shoulder seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                                        AppendListItem("Pin the front shoulder seam to the back shoulder seam matching the circle markings.", sBodyText)
                                        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                                        AppendListItem("Stitch along the seam line.", sBodyText)
                                        AppendListItem("Remove the basting stitches.", sBodyText)
                                        AppendListItem("Finish seam allowances as desired.", sBodyText)
                                    Else
                                        AppendListItem("With RIGHT sides, pin the front to the back matching the shoulder seam lines.", sBodyText)
                                        AppendListItem("Stitch from shoulder edge to neck edge along the seamline.", sBodyText)
                                        AppendListItem("Apply desired seam finish and press shoulder seams flat.", sBodyText)
                                    End If
                            End Select
                            CreateNumberedList(sBodyText)
                            ShoulderSeamsPics()
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Writes the side-seam step and then any sleeve-finishing steps. Jumpsuits, swimwear and small
    ''' patterns are delegated, and because the sleeve handling sits inside the general branch,
    ''' those garments get no sleeve steps from this method. The constant bArmhole only serves as
    ''' the True case label for gbShirtSleeve below.
    ''' </summary>
    Friend Sub SewSideSeams(ByRef sBodyText As String)
        Const bArmhole As Boolean = True
        If giGarmentType = gtJumpsuit Or giGarmentType = gtSwimwear Then

            SewJumpsuitSideseams(sBodyText)
        ElseIf gbSmallPatterns Then
            SewWTDSideSeams(sBodyText)

        Else

            giStepCounter += 1
            sStepTitle = "Sew Side Seams"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)
            ' The zipper note depends only on UClosure 6, not on UStyle. A Criss Cross, Dolman or
            ' Raglan style with UClosure 6 therefore gets the note even though its list comes from
            ' a style branch that never mentions the zipper.
            If udtStyle.UClosure = 6 Then
                InsertNote("Make the LEFT sideseam as described and insert the zipper prior to sewing the RIGHT sideseam.", sBodyText)
            End If
            ' A Lining value of 2 adds a label and a blank row before the list opens, so the
            ' garment seams read as a separate group ahead of any lining steps.
            If udtStyle.Lining = 2 Then
                InsertStepLabel("Stitch Garment Sideseams", sBodyText)
                InsertBlankRow(sBodyText)
            End If

            SetListCounter(True, sColSpan, sBodyText)
            ' UStyle is tested before closure and sleeve settings. Only styles falling to Case
            ' Else reach the UClosure and gbShirtSleeve tests. Dolman/Kimono and
            ' Raglan/Peasant/Warm Up produce the same four lines; they are kept as separate cases.
            Select Case udtStyleText.UStyle
                Case "Criss Cross"
                    'Ease sideseam if darts sewn.
                    If udtStyle.FDarts = 1 Then
                        AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles) on each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    End If
                    ' With FDarts 1 the ease and gather lines bracket the pinning line, so the
                    ' order is baste, pin, pull up, stitch, trim. Any other FDarts value gives
                    ' pin, stitch, trim.
                    AppendListItem("With RIGHT sides together, lap the right front over the left front and pin the front and back together at the sideseams.", sBodyText)
                    'Gather front side seam to back side seam if darts sewn.
                    If udtStyle.FDarts = 1 Then
                        AppendListItem("Pull up the basting stitches to gather the front sideseam to match the back sideseams at the armhole and waist. Pin the sideseams together distributing the fullness evenly.", sBodyText)
                    End If
                    AppendListItem("Stitch the sideseams.", sBodyText)
                    AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
                Case "Dolman",
                     "Kimono"
                    AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                    AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                    AppendListItem("Press sideseams.", sBodyText)
                Case "Raglan",
                     "Peasant",
                     "Warm Up"

                    AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                    AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                    AppendListItem("Press sideseams.", sBodyText)

                Case Else
                    ' For a side zipper (UClosure 6), ZipperType 2 writes only the right seam, and
                    ' 3 stitches the right seam and bastes the whole left seam. Every other value,
                    ' including 0 and 1, stitches the left seam only up to the zipper marking and
                    ' bastes above it. Example: ZipperType 1 yields five lines.
                    Select Case udtStyle.UClosure
                        Case 6
                            Select Case udtSetting.ZipperType
                                Case 2
                                    AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                    AppendListItem("Apply desired seam finish.", sBodyText)
                                    AppendListItem("Press the sideseam.", sBodyText)
                                Case 3
                                    AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                    AppendListItem("With RIGHT sides together, BASTE the front to the back along the LEFT sideseam from the hemline to the armhole.", sBodyText)
                                    AppendListItem("Apply desired seam finish.", sBodyText)
                                    AppendListItem("Press the sideseam.", sBodyText)
                                Case Else
                                    AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                    AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the hemline to the zipper marking.", sBodyText)
                                    AppendListItem("Baste the LEFT sideseam from the zipper marking to the armhole.", sBodyText)
                                    AppendListItem("Apply desired seam finish.", sBodyText)
                                    AppendListItem("Press the sideseam.", sBodyText)
                            End Select


                        Case Else
                            ' Select Case on the Boolean gbShirtSleeve uses False and bArmhole
                            ' (True) as labels. When gbShirtSleeve is True but SleeveStyle is 0 or
                            ' less, no item is appended, yet the list is still closed below.
                            Select Case gbShirtSleeve
                                Case False
                                    AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols.", sBodyText)
                                    AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
                                    AppendListItem("Apply desired seam finish.", sBodyText)
                                    AppendListItem("Press sideseams.", sBodyText)
                                Case bArmhole
                                    If udtStyle.SleeveStyle > 0 Then
                                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                                        AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                                        AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                                        AppendListItem("Press sideseams.", sBodyText)
                                    End If
                            End Select
                    End Select
            End Select

            ' Runs whichever branch was taken, including the shirt-sleeve case that appended no
            ' items.
            CreateNumberedList(sBodyText)


            ' Side-seam pictures are placed before any sleeve-finishing step is written, so each
            ' sleeve step starts after them with its own divider and title.
            UpperSideseamPics()
            ' Sleeve finishing depends on SleeveStyle. Style 21 with hem shape 5, 6 or 8 gets only
            ' the hem facing. Other style 21 hems, and styles 20, 22, 23 and 24, always get the
            ' cuff/placket sequence. All other sleeves get it only when gbShirtSleeve is True and
            ' SleeveStyle is above 0.
            Select Case udtStyle.SleeveStyle
                Case 21
                    Select Case udtStyle.SleeveHemShape
                        Case 5,
                             6,
                             8
                            SewSleeveHemFacing(sBodyText)
                        Case Else
                            ' Cuff/placket rule: with no cuff, the hem shape is sewn; a cuff or a
                            ' placket adds the placket step; the cuff step comes last. Example:
                            ' SleeveCuff 0 with SleevePlacket 1 gives hem shape then placket.
                            ' SleeveCuff 2 gives placket then cuffs, with no hem shape.
                            If udtStyle.SleeveCuff = 0 Then
                                SewSleeveHemShape(sBodyText)
                            End If
                            If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                                SewSleevePlacket(sBodyText)
                            End If
                            If udtStyle.SleeveCuff > 0 Then
                                SewSleeveCuffs(sBodyText)
                            End If
                    End Select
                Case 20,
                     22,
                     23,
                     24

                    ' Same cuff/placket sequence as for style 21, applied here without checking
                    ' the hem shape.
                    If udtStyle.SleeveCuff = 0 Then
                        SewSleeveHemShape(sBodyText)
                    End If
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                        SewSleevePlacket(sBodyText)
                    End If
                    If udtStyle.SleeveCuff > 0 Then
                        SewSleeveCuffs(sBodyText)
                    End If
                Case Else
                    ' Both conditions are needed: a shirt sleeve with SleeveStyle 0 or less gets
                    ' no sleeve finishing.
                    If gbShirtSleeve And udtStyle.SleeveStyle > 0 Then
                        If udtStyle.SleeveCuff = 0 Then
                            SewSleeveHemShape(sBodyText)
                        End If
                        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                            SewSleevePlacket(sBodyText)
                        End If
                        If udtStyle.SleeveCuff > 0 Then
                            SewSleeveCuffs(sBodyText)
                        End If
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Writes the bodice-to-lower-section waistline step. Jumpsuits, and Activewear whose UStyle is
    ''' "Bodysuit", use pants wording. Every other garment type, including other Activewear, uses
    ''' skirt wording.
    ''' </summary>
    Friend Sub SewBodiceWaistlineSeams(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Bodice Waistline"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case giGarmentType
            Case gtJumpsuit
                AppendListItem("With RIGHT sides together, pin the bodice front to the pants front matching center front, sideseams, and darts or princess seams.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the bodice back to the pants back matching center back, sideseams, and darts or princess seams.", sBodyText)
            Case gtActivewear
                If udtStyleText.UStyle = "Bodysuit" Then
                    AppendListItem("With RIGHT sides together, pin the bodice front to the pants front matching center front, sideseams, and darts or princess seams.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the bodice back to the pants back matching center back, sideseams, and darts or princess seams.", sBodyText)
                Else
                    AppendListItem("With RIGHT sides together, pin the bodice front to the skirt front matching center front, sideseams, and darts or princess seams.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the bodice back to the skirt back matching center back, sideseams, and darts or princess seams.", sBodyText)
                End If
            Case Else
                AppendListItem("With RIGHT sides together, pin the bodice front to the skirt front matching center front, sideseams, and darts or princess seams.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the bodice back to the skirt back matching center back, sideseams, and darts or princess seams.", sBodyText)
        End Select
        ' The midriff and lower-style gather checks are independent. When both are "Gathered", two
        ' nearly identical pull-up lines are appended one after the other.
        If udtStyleText.MidriffStyle = "Gathered" Then
            AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
        End If
        If udtStyleText.LStyle = "Gathered" Then
            AppendListItem("Pull up basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
        End If
        AppendListItem("Stitch along the seamline.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the waistline flat.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The picture follows the list for every garment type.
        WaistlineSeamPics()
    End Sub

    ''' <summary>
    ''' Writes the midriff step. Pleated and Cummerbund midriffs first get their own labelled list
    ''' of pleating steps, then a second label, before the shared attaching list opens.
    ''' </summary>
    Friend Sub SewMidriff(ByRef sBodyText As String)
        sStepTitle = "Sew Midriff"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        Select Case udtStyleText.MidriffStyle
            Case "Pleated", "Cummerbund"

                '  NOTE: Even if the Pleated Midriff is lined with a contrasting fabric the pleats are
                '              sewn first and a separate Lining Group is created.
                InsertStepLabel("Prepare Midriff", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats down.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Stitch Midriff to Bodice", sBodyText)
        End Select
        SetListCounter(True, sColSpan, sBodyText)

        ' Only "Gathered" gets the basting and pull-up lines. Every other style, including Pleated
        ' and Cummerbund after their pleats are sewn, gets the plain attach-and-press lines.
        If udtStyleText.MidriffStyle = "Gathered" Then
            AppendListItem("Baste two rows of ease stitches along the top and bottom seamlines.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            AppendListItem("With RIGHT sides together, print the front and back midriff sections to the front and back bodice waistlines.", sBodyText)
            AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
            AppendListItem("Stitch along the seamline.", sBodyText)
            AppendListItem("Trim the seam allowances.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the seam allowances down toward the midriff sections.", sBodyText)
        Else
            AppendListItem("With RIGHT sides together, stitch the front and back midriff sections to the front and back bodice waistlines.", sBodyText)
            AppendListItem("Trim the seam allowances.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the seam allowances toward the midriff sections.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        ' Pictures come after both lists, so a pleated midriff shows its preparation and attaching
        ' steps before any image.
        MidriffStylePics()
    End Sub
    ''' <summary>
    ''' Writes a fixed slit side-seam list. The waist fit is reloaded here rather than taken from
    ''' SewUpperCenterSeams, because it becomes part of the picture's file name.
    ''' </summary>
    Friend Sub SewSideseamSlits(ByRef sBodyText As String)
        sWaistFit = GetGSWaistFit()

        sStepTitle = "Sideseams with Slits"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches along the seam line on each side of the rectangle marking.", sBodyText)
        AppendListItem("Clip to the reinforcement stitches to the rectangle marking.", sBodyText)
        AppendListItem("Clean finish the sideseams from the rectangle marking to the hemline.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front to the back along the sideseams and stitch from the rectangle marking to the armhole.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The waist-fit text is spliced between "SideseamSlits" and ".png". Each waist fit that
        ' GetGSWaistFit can return therefore needs its own image file under SEAMS\PLEATS.
        sImageName = udtImagePath.GuideSheets & "SEAMS\PLEATS\SideseamSlits" & sWaistFit & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Private, and in this module called only from SewShoulderSeams, when ShoulderPlacket is set,
    ''' the style is not Raglan or Peasant, and the front neckline did not cause an early exit. It
    ''' replaces the plain shoulder-seam step rather than adding to it.
    ''' </summary>
    Private Sub SewShoulderPlacket(ByRef sBodyText As String)
        sStepTitle = "Sew Shoulder Placket"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Interface the placket section, if desired.", sBodyText)
        AppendListItem("Turn under the seam allowances along the center of each side of the shoulder/sleeve and press.  Trim the seam allowances to one half the width.", sBodyText)
        AppendListItem("Fold each side of the shoulder/sleeve along the marked foldlines encasing the raw edges and press.", sBodyText)
        AppendListItem("Top stitch close to the folded edge.", sBodyText)
        AppendListItem("Attach snaps, buttons, snap tape, or hook and loop tape as desired.", sBodyText)
        CreateNumberedList(sBodyText)
        ShoulderPlacketPics()
    End Sub

    Friend Sub SewTieFrontYoke(ByRef sBodyText As String)
        ' The title appends the text from GetGarmentType for the current giGarmentType, so this
        ' step's title varies by garment while its list and picture stay fixed.
        sStepTitle = "Sew Tie Front Yoke " & GetGarmentType(giGarmentType)
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Clean finish loop on right and left sides.", sBodyText)
        AppendListItem("Fold loop in half WRONG sides together and stitch to front matching marking symbols.", sBodyText)
        AppendListItem("Stitch yoke to front matching marking symbols and ending stitching at front circle markings keeping front edges of yoke free.", sBodyText)
        AppendListItem("Finish seams as desired and press down toward bodice.", sBodyText)
        AppendListItem("Clean finish neck and front tie ends.", sBodyText)
        AppendListItem("Slip front ends through loop.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "YOKES\TieFrontYoke.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
    ''' <summary>
    ''' Writes the yoke step. YokeStyle 4 is handed to SewTieFrontYoke, which places its own
    ''' picture, so YokeSeamPics is skipped on that route. The local sStepTitle shadows the module
    ''' field, so the shared title keeps its earlier value after this method.
    ''' </summary>
    Friend Sub SewYokeSeams(ByRef sBodyText As String)
        Dim sStepTitle As String = ""
        If udtStyle.YokeStyle = 4 Then
            SewTieFrontYoke(sBodyText)
        Else
            sStepTitle = "Sew Yoke Seams"
            giStepCounter += 1
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            ' Either box-pleat flag produces a colored bullet list of pleat options, which has its
            ' own counter and closing call, followed by a numbered list of basting and joining
            ' steps.
            If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
                SetBulletListCounter(sColSpan, sBodyText)
                AppendBulletItemMarker("blue", "INVERTED Pleat (shown below) - with RIGHT sides together, fold the bodice along the center foldline and bring the two outside pleat markings together and press.", sBodyText)
                AppendBulletItemMarker("red", "BOX Pleat - with WRONG sides together, fold the bodice along the center foldline and bring the two outside pleat markings together and press.", sBodyText)
                AppendBulletItemMarker("green", "The center pleat can be divided into two or more pleats across the yoke, if desired.  The pleat uptake can also be gathered instead of pleated.", sBodyText)
                CreateBulletList(sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Baste along the pleat marking lines from the hemline to the yoke seam.", sBodyText)
                AppendListItem("Spread open the underfold of the pleat and align the two outside marking lines with the center of the pleat and press.", sBodyText)
                AppendListItem("Baste the pleat in place along the top seam line of the bodice.", sBodyText)

                ' With YokeGathers above 0, the gather lines sit between basting the pleat and
                ' joining the yoke, so the pleated fabric is gathered before it is pinned to the
                ' yoke.
                If udtSetting.YokeGathers > 0 Then
                    AppendListItem("Baste two rows of ease stitches along the seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                End If
                AppendListItem("With RIGHT sides together, pin the yoke seam to the garment and stitch.", sBodyText)
                AppendListItem("Remove the center basting from the pleat.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams up toward the yoke.", sBodyText)
                CreateNumberedList(sBodyText)
            Else
                SetListCounter(True, sColSpan, sBodyText)

                ' Without pleats, the same two gather lines appear when YokeGathers is above 0 or
                ' the lower style is "Gathered", or otherwise when YokeSeam is 3 with FDarts 1.
                ' Because the tests are chained with ElseIf, the lines appear at most once.
                If udtSetting.YokeGathers > 0 Or udtStyleText.LStyle = "Gathered" Then
                    AppendListItem("Baste two rows of ease stitches along the seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                ElseIf udtStyle.YokeSeam = 3 And udtStyle.FDarts = 1 Then
                    AppendListItem("Baste two rows of ease stitches along the seamline.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
                End If
                AppendListItem("With RIGHT sides together, pin the yoke seam to the garment and stitch.", sBodyText)
                AppendListItem("Clip any curves or corners.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seams up toward the yoke.", sBodyText)
                CreateNumberedList(sBodyText)
            End If

            ' Used for both the pleated and the plain yoke routes.
            YokeSeamPics()
        End If
    End Sub
    ''' <summary>
    ''' Writes the peplum steps. A "Waistband" peplum is handled by SewPeplumWaistband and returns
    ''' early. Otherwise the two belt flags pick exactly one of four list writers, and
    ''' PeplumStylePics runs after it.
    ''' </summary>
    Friend Sub SewPeplumSeams(ByRef sBodyText As String)

        Dim sPeplumStyle As String = ""

        ' "Scarf Hem" is renamed "Handkerchief" so it shares the Circle/Flounce/Handkerchief
        ' branch in each list writer. Other names pass through unchanged. Only the local copy
        ' changes; udtStyleText.PeplumStyle keeps its value.
        Select Case udtStyleText.PeplumStyle
            Case "Scarf Hem"
                sPeplumStyle = "Handkerchief"
            Case Else
                sPeplumStyle = udtStyleText.PeplumStyle

        End Select


        ' The waistband test uses the original PeplumStyle, so the renaming above has no effect on
        ' this route.
        If udtStyleText.PeplumStyle = "Waistband" Then
            SewPeplumWaistband(sBodyText)
            Exit Sub
        End If

        ' Pictures are placed here rather than inside the list writers, so a direct call to one of
        ' the PeplumStyle methods produces text with no pictures.
        If Not udtStyle.BeltedFront And Not udtStyle.BeltedBack Then

            PeplumStyleNoBelt(sPeplumStyle, sBodyText)
            PeplumStylePics()

        ElseIf udtStyle.BeltedFront And udtStyle.BeltedBack Then

            PeplumStyleBeltFrontAndBack(sPeplumStyle, sBodyText)
            PeplumStylePics()

        ElseIf udtStyle.BeltedFront And Not udtStyle.BeltedBack Then
            PeplumStyleBeltFrontOnly(sPeplumStyle, sBodyText)
            PeplumStylePics()

        ElseIf Not udtStyle.BeltedFront And udtStyle.BeltedBack Then
            PeplumStyleBeltBackOnly(sPeplumStyle, sBodyText)
            PeplumStylePics()

        Else
            'This should never occur
        End If
    End Sub
    ''' <summary>
    ''' Writes the peplum list when only the front is belted. The front peplum joins through the
    ''' front belt, while the back peplum is stitched straight to the bodice back. A gathered
    ''' midriff changes the belt-joining line to include pulling up the basting stitches.
    ''' </summary>
    Friend Sub PeplumStyleBeltFrontOnly(ByVal sPeplumStyle As String, ByRef sBodyText As String)
        sStepTitle = "Sew Peplum"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' Midriff preparation opens the same list as the peplum steps: "Gathered" bastes the belt
        ' seams, "Pleated" presses pleats toward the center, and "Cummerbund" presses them down.
        ' Any other midriff style adds nothing here.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches along the top and bottom belt seam lines.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            Case "Pleated"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats toward the center.", sBodyText)
            Case "Cummerbund"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats down.", sBodyText)
        End Select

        Select Case sPeplumStyle

            ' A shirred peplum's ease rows run along its side seams and are pulled up only in the
            ' final side-seam step, where they are gathered to match the template guide.
            Case "Shirred"
                AppendListItem("Baste two rows of ease stitches along the sideseams of the shirred peplum.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)
                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams pulling up the basting stitches to gather the peplum sideseams to match the template guide.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            ' A gathered peplum is basted along its waistline. Its fullness is pulled up after
            ' both peplums are pinned to the belt waistlines, so the gathering happens last, just
            ' before stitching.
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches between the center front and center back seam lines along the peplum waistline seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)

                End Select
                AppendListItem("With RIGHT sides together, pin the front and back peplums to the front and back belt waistlines.", sBodyText)
                AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
                AppendListItem("Stitch along the seamlines.", sBodyText)
                AppendListItem("Trim the seam allowances, apply desired seam finish, and press seams.", sBodyText)

            Case "Graduated"
                AppendListItem("Fold and press to complete the center back pleat as desired.  The pleat can be folded as a box pleat, inverted box pleat, or as knife pleats.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)

                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
            ' Petal and Split peplums follow the plain sequence, with a hem clean-finish added as
            ' the last line.
            Case "Petal", "Split"
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)
                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                AppendListItem("Clean finish peplum hem.", sBodyText)

            Case "Pleated"
                ' The two closure checks are independent: UClosure 2 adds the center-back seam
                ' lines and BClosure 1 adds the center-front lines. Example: UClosure 2 with
                ' BClosure 1 adds four lines before pleating; with neither, the list goes straight
                ' to folding the pleats.
                If udtStyle.UClosure = 2 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center back seam and stitch.  The center back seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                If udtStyle.BClosure = 1 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center front seam and stitch.  The center front seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If

                AppendListItem("Fold and press to complete the marked pleats as desired.  The pleats can be folded as box pleats, inverted pleats, or knife pleats. ", sBodyText)
                AppendListItem("Baste along the top seamline to secure pleats. ", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)

                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)


            ' Circle, Flounce and Handkerchief (including a renamed Scarf Hem) first join the
            ' peplum along one center seam, then attach it like the plain case.
            Case "Circle", "Flounce", "Handkerchief"
                AppendListItem("With RIGHT sides together, pin the peplum together along one center seam and stitch.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the center seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)
                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            Case Else
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the front belt to the front bodice waistline.", sBodyText)

                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

        End Select
        CreateNumberedList(sBodyText)


    End Sub
    ''' <summary>
    ''' Mirror of the front-only writer for a back belt: the front peplum is stitched straight to
    ''' the bodice front, and the back joins through the back belt. The midriff preparation is
    ''' identical.
    ''' </summary>
    Friend Sub PeplumStyleBeltBackOnly(ByVal sPeplumStyle As String, ByRef sBodyText As String)
        sStepTitle = "Sew Peplum"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches along the top and bottom belt seam lines.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            Case "Pleated"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats toward the center.", sBodyText)
            Case "Cummerbund"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats down.", sBodyText)
        End Select

        Select Case sPeplumStyle
            Case "Shirred"

                'No belt backs are attached at the center seam.  Therefore, make only one belt back.
                AppendListItem("Baste two rows of ease stitches along the sideseams of the shirred peplum.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams pulling up the basting stitches to gather the peplum sideseams to match the template guide.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            ' Gathered, back belt only: basting comes first, the front peplum is stitched
            ' directly, then the back belt is attached before the gathers are pulled up and the
            ' remaining seams stitched.
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches between the center front and center back seam lines along the peplum waistline seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select
                AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
                AppendListItem("Stitch along the seamlines.", sBodyText)
                AppendListItem("Trim the seam allowances, apply desired seam finish, and press seams.", sBodyText)

            Case "Graduated"
                AppendListItem("Fold and press to complete the center back pleat as desired.  The pleat can be folded as a box pleat, inverted box pleat, or as knife pleats.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select

                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
            Case "Petal", "Split"
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select

                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                AppendListItem("Clean finish peplum hem.", sBodyText)

            ' Same independent UClosure 2 and BClosure 1 center-seam additions as in the
            ' front-only writer, placed before the pleats are folded.
            Case "Pleated"
                If udtStyle.UClosure = 2 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center back seam and stitch.  The center back seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                If udtStyle.BClosure = 1 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center front seam and stitch.  The center front seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                AppendListItem("Fold and press to complete the marked pleats as desired.  The pleats can be folded as box pleats, inverted pleats, or knife pleats. ", sBodyText)
                AppendListItem("Baste along the top seamline to secure pleats. ", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)


            Case "Circle", "Flounce", "Handkerchief"
                AppendListItem("With RIGHT sides together, pin the peplum together along one center seam and stitch.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the center seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select

                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline pulling up the basting stitches to evenly distribute the fabric.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the back belt to the back bodice waistline.", sBodyText)
                End Select

                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)
    End Sub

    ''' <summary>
    ''' Writes the peplum list when front and back are both belted. Belts go to the bodice first,
    ''' then to the peplum. Unlike the single-belt writers, the belt-joining lines here do not
    ''' change for a gathered midriff; only the preparation lines above do.
    ''' </summary>
    Friend Sub PeplumStyleBeltFrontAndBack(ByVal sPeplumStyle As String, ByRef sBodyText As String)
        sStepTitle = "Sew Peplum"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches along the top and bottom belt seam lines.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
            Case "Pleated"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats toward the center.", sBodyText)
            Case "Cummerbund"
                AppendListItem("With WRONG sides together, fold and press pleats along each dotted center line matching the outer black solid lines.", sBodyText)
                AppendListItem("Stitch along the black solid lines.", sBodyText)
                AppendListItem("Press the pleats down.", sBodyText)
        End Select

        Select Case sPeplumStyle
            Case "Shirred"
                AppendListItem("Baste two rows of ease stitches along the sideseams of the shirred peplum.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams pulling up the basting stitches to gather the peplum sideseams to match the template guide.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            ' Here the gathered peplum is pinned to the belt waistlines, not the bodice, because
            ' both belts are sewn to the bodice in the line before.
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches between the center front and center back seam lines along the peplum waistline seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back peplums to the front and back belt waistlines.", sBodyText)
                AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
                AppendListItem("Stitch along the seamlines.", sBodyText)
                AppendListItem("Trim the seam allowances, apply desired seam finish, and press seams.", sBodyText)

            Case "Graduated"
                AppendListItem("Fold and press to complete the center back pleat as desired.  The pleat can be folded as a box pleat, inverted box pleat, or as knife pleats.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
            Case "Petal", "Split"
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                AppendListItem("Clean finish peplum hem.", sBodyText)

            ' Same closure-driven center-seam lines as the other writers. The belt steps follow
            ' the pleat basting, so the pleats are secured before they meet the belts.
            Case "Pleated"
                If udtStyle.UClosure = 2 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center back seam and stitch.  The center back seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                If udtStyle.BClosure = 1 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center front seam and stitch.  The center front seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                AppendListItem("Fold and press to complete the marked pleats as desired.  The pleats can be folded as box pleats, inverted pleats, or knife pleats. ", sBodyText)
                AppendListItem("Baste along the top seamline to secure pleats. ", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)


            Case "Circle", "Flounce", "Handkerchief"
                AppendListItem("With RIGHT sides together, pin the peplum together along one center seam and stitch.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the center seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back bodice waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the front and back belt sections to the front and back peplum waistlines.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

        End Select
        CreateNumberedList(sBodyText)
    End Sub
    ''' <summary>
    ''' Writes the peplum list with no belts. There is no midriff preparation, and each style joins
    ''' the peplum front and back straight to the bodice waistlines.
    ''' </summary>
    Friend Sub PeplumStyleNoBelt(ByVal sPeplumStyle As String, ByRef sBodyText As String)
        sStepTitle = "Sew Peplum"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case sPeplumStyle
            Case "Shirred"
                AppendListItem("Baste two rows of ease stitches along the sideseams of the shirred peplum.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams pulling up the basting stitches to gather the peplum sideseams to match the template guide.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
            ' The gathered case pins both peplums before the gathers are pulled up, then stitches
            ' both waistline seams together as one step.
            Case "Gathered"
                AppendListItem("Baste two rows of ease stitches between the center front and center back seam lines along the peplum waistline seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back peplums to the front and back bodice waistlines.", sBodyText)
                AppendListItem("Pull up the basting stitches to gather the fabric.  Distribute the fullness evenly and pin.", sBodyText)
                AppendListItem("Stitch along the seamlines.", sBodyText)
                AppendListItem("Trim the seam allowances, apply desired seam finish, and press seams.", sBodyText)
            Case "Graduated"
                AppendListItem("Fold and press to complete the center back pleat as desired.  The pleat can be folded as a box pleat, inverted box pleat, or as knife pleats.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
            Case "Petal", "Split"
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
                AppendListItem("Clean finish peplum hem.", sBodyText)

            Case "Pleated"
                SetListCounter(True, sColSpan, sBodyText)
                If udtStyle.UClosure = 2 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center back seam and stitch.  The center back seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                If udtStyle.BClosure = 1 Then
                    AppendListItem("With RIGHT sides together, pin the peplum together at the center front seam and stitch.  The center front seam will become the center of one pleat.", sBodyText)
                    AppendListItem("Apply any desired seam finishes and press the center back seam.", sBodyText)
                End If
                AppendListItem("Fold and press to complete the marked pleats as desired.  The pleats can be folded as box pleats, inverted pleats, or knife pleats. ", sBodyText)
                AppendListItem("Baste along the top seamline to secure pleats. ", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            Case "Circle", "Flounce", "Handkerchief"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the peplum together along one center seam and stitch.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the center seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, stitch the peplum front to the bodice front along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum back to the bodice back along the waistline seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the peplum front to the peplum back along the shoulder and sideseams.", sBodyText)
                AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

    End Sub
    ''' <summary>
    ''' Writes the waistband peplum step and places two pictures. The first picture is always the
    ''' ZIP waistband view. The second depends on UClosure: 2 gives the second ZIP view, and any
    ''' other value gives the SNG view.
    ''' </summary>
    Friend Sub SewPeplumWaistband(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Waistband"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Sew or iron on interfacing to wrong side of waistband, if desired.", sBodyText)
        AppendListItem("Press under the seam allowance on one long edge.", sBodyText)
        AppendListItem("Pin and stitch waistband seam to bodice waistline seam matching centers and sideseams.", sBodyText)
        AppendListItem("Trim seam and press down toward waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, fold waistband in half matching centers.", sBodyText)
        AppendListItem("Stitch, trim, and miter the short seams.", sBodyText)
        AppendListItem("Turn the waistband right side out and press.", sBodyText)
        AppendListItem("Stitch the long fold edge over the seam allowance.", sBodyText)
        AppendListItem("Topstitch waistband, if desired.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\ZIPPeplumWaistband1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' The divider separates the two waistband pictures so each stands in its own block.
        InsertImageDivider()
        Select Case udtStyle.UClosure
            Case 2
                sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\ZIPPeplumWaistband2.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                sImageName = udtImagePath.GuideSheets & "SEAMS\PEPLUMS\SNGPeplumWaistband.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub


    ''' <summary>
    ''' Writes the dolman/kimono gusset step, reuses UpperSideseamPics for its pictures, and then
    ''' runs the sleeve cuff/placket sequence. Unlike SewSideSeams, no SleeveStyle or gbShirtSleeve
    ''' check guards that sequence, so it is applied whenever this method runs.
    ''' </summary>
    Friend Sub SewDolmanGusset(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Dolman/Kimono Gusset"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The square's size is passed as an inch value and its rounded metric equivalent, and the
        ' chosen text is spliced into the sentence.
        AppendListItem("Apply a " & SetUnitTextPositions("1", "2.5") & " square of fusible interfacing at the circle marking on the wrong side of each front and back.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the underarm seam from the wrist to the rectangle marking and backstitch.", sBodyText)
        AppendListItem("Stitch the front to the back along the sideseam from the hem to the diamond marking and backstitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        AppendListItem("Slit the through the front and back from the underarm point to the circle marking.", sBodyText)
        AppendListItem("Spread the slit open and pin the gusset to the front and back matching the marking symbols.", sBodyText)
        AppendListItem("Stitch from the diamond marking to the circle.  " & "Pivot the needle and the circle marking and continue stitching to the rectangle markings.", sBodyText)
        AppendListItem("Repeat on the other side of the gusset.", sBodyText)
        AppendListItem("Press the gusset seams toward the garment.", sBodyText)
        CreateNumberedList(sBodyText)
        UpperSideseamPics()
        ' Same order as in SewSideSeams: hem shape only without a cuff, placket when there is a
        ' cuff or placket, cuffs last. Example: SleeveCuff 1 with SleevePlacket 0 gives placket
        ' then cuffs.
        If udtStyle.SleeveCuff = 0 Then
            SewSleeveHemShape(sBodyText)
        End If
        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
            SewSleevePlacket(sBodyText)
        End If
        If udtStyle.SleeveCuff > 0 Then
            SewSleeveCuffs(sBodyText)
        End If

    End Sub


End Module
