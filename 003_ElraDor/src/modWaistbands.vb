''' <summary>
''' Draws flat pattern pieces into the active CAD drawing: ribbing, fitted, elastic, back-only,
''' peplum and stretch-yoke waistbands, fly pieces and a belt-loop strip. Most bands are laid out
''' with one end at x = 0, running toward negative x, with y running from 0 up to the band height,
''' usually twice the finished width because the band is doubled. Every routine draws with the
''' shared module points, so each drawing call must come after its own point assignments. Pieces
''' follow one order: set layer and colour, draw the outline and markings, add seams when SeamAll
''' &gt; 0, set gsPieceName and call DrawText, then call SeparatePieces with a target point.
''' WaistbandExtensions writes the shared FExtension and BExtension fields, and
''' ElasticBackWaistband, called from ElasticWaistband, overwrites both those fields and the scratch
''' points.
''' </summary>
Module modWaistbands

    ''' <summary>
    ''' Scratch endpoints reused by every line, arc, notch and text call in this module; any routine
    ''' may overwrite them, so a routine must assign every coordinate it needs before each call
    ''' rather than relying on values left by another routine.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Extension lengths beyond the band ends: FExtension is added at the positive-x end and
    ''' BExtension past the far negative end. They are module-wide, so WaistbandExtensions,
    ''' GetExtensions or local assignments in one routine change what the next routine sees.
    ''' </summary>
    Private FExtension, BExtension As Double
    Private P0, P1, P2, P3 As modStructures.Point2d
    ''' <summary>
    ''' Receives the Boolean returned by each gActiveCAD.Last call.
    ''' </summary>
    Private bReturnVal As Boolean = False


    ''' <summary>
    ''' Ribbing length is twice the front waist plus 80% of the back waist. For example, front 7 and
    ''' back 8 give (7 + 6.4) * 2 = 26.8. The piece is drawn as a plain rectangle from x = -26.8 to
    ''' 0, with a height of twice WaistbandWidth.
    ''' </summary>
    Friend Sub RibbingWaistband()

        Dim ribbing As Double = 0.0
        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        ' Only the back length is reduced by the 0.8 factor; the front length is used in full.
        ribbing = (gdFWaistLength + (gdBWaistLength * 0.8)) * 2
        ' Waist Band
        dpP0.X = -ribbing : dpP0.Y = 0
        dpP1.X = -ribbing : dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)
        '----------------------------------------------------------------------------------------------------


        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -ribbing : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ribbing : dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Seams are added only after all four edges exist, and before the label is placed.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyWaistband, colWaistband)
        End If

        ' Places the label 4 in from the left end and 1 below the top edge.
        dpP0.X = -(ribbing - 4) : dpP0.Y = (udtSetting.WaistbandWidth * 2) - 1
        gsPieceName = "Ribbing Waistband"
        DrawText(dpP0, lyWaistband)

        ' Chooses the target point for SeparatePieces. For garment types not listed here, dpP0
        ' keeps the label position set above and is passed on as the target.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                Select Case udtStyleText.LStyle
                    Case "Tap Pants", "Tap Shorts"
                        dpP0.X = 0 : dpP0.Y = 15
                    Case Else
                        dpP0.X = 0 : dpP0.Y = gdSideseam + (udtSetting.WaistbandWidth * 2)
                End Select
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        ' Yoked skirts are offset by eight band widths beyond the finished length
                        ' instead of two.
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + (udtSetting.WaistbandWidth * 8)
                    Case Else
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + (udtSetting.WaistbandWidth * 2)
                End Select
        End Select

        SeparatePieces(lyWaistband, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a fitted waistband of length 2 * (front + back) waist, with FExtension added past x =
    ''' 0 and BExtension past the far end. The height is twice WaistbandWidth, with a marking line
    ''' at mid-height. Notches mark the quarter points and the full-height centre. The
    ''' udtStyle.LClosure value then decides which end lines, CF or CB markers and belt-loop
    ''' diamonds are drawn. The routine ends with seams, a label and placement, then draws a
    ''' belt-loop strip if belt loops are enabled.
    ''' </summary>
    Friend Sub PantWaistband()

        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        ' Passing the module fields ByRef lets WaistbandExtensions write straight into FExtension
        ' and BExtension, which every coordinate below depends on.
        WaistbandExtensions(FExtension, BExtension)

        ' Bottom edge. For example, front 7, back 8, FExtension 1.5 and BExtension 0 run it from x
        ' = 1.5 to x = -30.
        dpP0.X = FExtension : dpP0.Y = 0
        dpP1.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '----------------------------------------------------------------------------------------------------


        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Marking along y = WaistbandWidth, halfway up the doubled band, across its full length
        ' including both extensions.
        dpP0.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP0.Y = udtSetting.WaistbandWidth
        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth
        DrawMarkings(dpP0, dpP1)

        ' For slopers, WaistbandExtensions has already given FExtension 0 and BExtension 2. The
        ' right end is therefore closed at x = 0, the left end sits 2 past the CB marker at -2 *
        ' (F + B), and FExtension is set to 0 again here.
        Select Case giGarmentType
            Case gtSloper
                FExtension = 0
                ' The short 0.25 notches sit one back length in from each end, and a full-height
                ' notch marks the midpoint. With front 7 and back 8, the band is 30 long, the
                ' notches fall at -8 and -22, and the midpoint falls at -15.
                dpP0.X = -gdBWaistLength : dpP0.Y = 0
                dpP1.X = -gdBWaistLength : dpP1.Y = 0.25
                DrawNotch(dpP0, dpP1)
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.Y = 0
                dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.Y = 0.25
                DrawNotch(dpP0, dpP1)
                dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                DrawNotch(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0 : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = -(0.125) : dpP0.Y = udtSetting.WaistbandWidth + 0.25
                DrawCBText(dpP0)
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                DrawCB(dpP0, dpP1)
                dpP0.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP0.Y = 0
                dpP1.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
            Case Else
                'Stitching
                Select Case udtStyle.LClosure
                    ' LClosure 0 measures its notches from each end by the back length. Its end
                    ' lines are drawn at x = 0 and at -2 * (F + B), without the extensions.
                    Case 0
                        dpP0.X = -gdBWaistLength : dpP0.Y = 0
                        dpP1.X = -gdBWaistLength : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        ' dpP0.X still holds -gdBWaistLength from the notch above, so only Y
                        ' changes to put the first diamond on the mid-height line.
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            ' The diamonds sit half a back length apart on either side of each
                            ' notch. With back 8 they fall at -4, -8 and -12 here, then mirrored
                            ' at -26, -22 and -18 from the far end, plus one at the -15 centre.
                            ' That makes seven in all, matching the seven loops BeltLoops divides
                            ' its strip into.
                            dpP0.X = -(gdBWaistLength / 2) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdBWaistLength + (gdBWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + (gdBWaistLength / 2))) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' LClosure 3 and 4 measure from each end by the front length, so both ends are
                    ' treated as centre front. A plain edge is drawn at FExtension and at the far
                    ' end plus BExtension, with CF markers and text at x = 0 and at -2 * (F + B).
                    Case 3, 4
                        dpP0.X = -gdFWaistLength : dpP0.Y = 0
                        dpP1.X = -gdFWaistLength : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        ' With front 7, the diamonds fall at -3.5, -7 and -10.5 from this end.
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength / 2) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + (gdFWaistLength / 2))) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = FExtension : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = -(0.125) : dpP0.Y = 0.125
                        DrawCFText(dpP0)
                        dpP0.X = -(((gdFWaistLength + gdBWaistLength) * 2) + BExtension) : dpP0.Y = 0
                        dpP1.X = -(((gdFWaistLength + gdBWaistLength) * 2) + BExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCF(dpP0, dpP1)
                        ' dpP0.X still holds -2 * (F + B) from the CF marker just drawn, so adding
                        ' 0.125 puts the text just inside that line.
                        dpP0.X = dpP0.X + 0.125 : dpP0.Y = 0.125
                        DrawCFText(dpP0)
                    ' LClosure 2 matches the 3/4 layout, but only the x = 0 end gets a CF marker.
                    ' Its far end is a plain edge at -2 * (F + B) with no BExtension.
                    Case 2
                        dpP0.X = -gdFWaistLength : dpP0.Y = 0
                        dpP1.X = -gdFWaistLength : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength / 2) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + (gdFWaistLength / 2))) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = FExtension : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = -(0.125) : dpP0.Y = 0.125
                        DrawCFText(dpP0)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' LClosure 1 measures from the ends by the back length. The right end is a
                    ' plain edge at x = 0, the far edge sits BExtension past the CB marker at -2 *
                    ' (F + B), and the CB text is placed 0.25 above mid-height.
                    Case 1
                        dpP0.X = -gdBWaistLength : dpP0.Y = 0
                        dpP1.X = -gdBWaistLength : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdBWaistLength / 2) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdBWaistLength + (gdBWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength) : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + (gdBWaistLength / 2))) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP0.Y = 0
                        dpP1.X = -(BExtension + ((gdFWaistLength + gdBWaistLength) * 2)) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = -(0.125) : dpP0.Y = udtSetting.WaistbandWidth + 0.25
                        DrawCBText(dpP0)
                    ' Every other closure value uses the front-length layout with a CF marker only
                    ' at x = 0, the same as LClosure 2.
                    Case Else
                        dpP0.X = -gdFWaistLength : dpP0.Y = 0
                        dpP1.X = -gdFWaistLength : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength / 2) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength / 2)) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + (gdFWaistLength / 2))) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
                        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = FExtension : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = -(0.125) : dpP0.Y = 0.125
                        DrawCFText(dpP0)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                End Select

        End Select

        ' Seams are added only after every closure branch has finished drawing.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyWaistband, colWaistband)
        End If

        ' The label sits 4 in from x = 0 at mid-height.
        dpP0.X = -4 : dpP0.Y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, lyWaistband)

        ' For gtJumpsuit, gtSheath and any other sloper upper style, no target is set, so dpP0
        ' remains the label point (-4, WaistbandWidth) when it is passed to SeparatePieces.
        Select Case giGarmentType
            Case gtSloper
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 7
                    Case "Fitting Pants"
                        dpP0.X = 0 : dpP0.Y = gdSideseam + 7
                End Select
            Case gtPants
                Select Case udtStyleText.LStyle
                    Case "Tap Pants"
                        dpP0.X = 0 : dpP0.Y = 15
                    Case Else
                        dpP0.X = 0 : dpP0.Y = gdSideseam + 7
                End Select
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Handkerchief"
                        ' The Handkerchief style is offset along x by the finished length rather
                        ' than along y.
                        dpP0.X = udtSetting.FinLength : dpP0.Y = 5
                    Case "Tiered"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 12
                    Case "Chevron"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 12
                    Case "Asymmetrical"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 12
                    Case "Yoked"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 8
                    Case "Knife Pleats"
                        ' Knife Pleats shifts the target right by front + 3 * back. For example,
                        ' front 7 and back 8 give 31.
                        dpP0.X = gdFWaistLength + (gdBWaistLength * 3) : dpP0.Y = udtSetting.FinLength + 7
                    Case Else
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 7
                End Select
            Case gtJacket
                dpP0.X = 0 : dpP0.Y = -(udtSetting.FinLength + 6)
            Case gtJumpsuit
            Case gtSheath
        End Select

        SeparatePieces(lyWaistband, dpP0)

        ' BeltLoops starts its own piece on the straps layer after this band has been placed.
        If udtStyle.BeltLoops = True Then
            BeltLoops()
        End If

    End Sub
    ''' <summary>
    ''' Draws a cut-on fly extension on the lower-front layer, relative to the given CF waist point.
    ''' It goes 1.5 across, then 6 down, then joins an arc back to CF 7 below the waist, where a
    ''' circle marking is placed. For example, a waist point of (10, 20) gives a top line to (11.5,
    ''' 20), a side line to (11.5, 14), and an arc to (10, 13) that passes near (10.25, 13).
    ''' </summary>
    Friend Sub SkirtCutOnFlyFront(ByVal CfWaistPt As modStructures.Point2d)

        Dim XDist, YDist As Double
        XDist = 1.5

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        XDist = 1.5
        YDist = 7

        dpP1.X = CfWaistPt.X + XDist : dpP1.Y = CfWaistPt.Y
        AddLineBP(CfWaistPt, dpP1)

        dpP0.X = CfWaistPt.X + XDist : dpP0.Y = CfWaistPt.Y
        ' The straight side stops 1 short of YDist, which leaves room for the curve.
        dpP1.X = CfWaistPt.X + XDist : dpP1.Y = CfWaistPt.Y - (YDist - 1)
        AddLineBP(dpP0, dpP1)

        dpP0.X = CfWaistPt.X + XDist : dpP0.Y = CfWaistPt.Y - (YDist - 1)
        dpP1.X = CfWaistPt.X + 0.25 : dpP1.Y = CfWaistPt.Y - YDist
        dpP2.X = CfWaistPt.X : dpP2.Y = CfWaistPt.Y - YDist
        ' AddArcBP receives the side-line end, a point 0.25 from CF at the bottom, and the CF
        ' bottom point.
        AddArcBP(dpP0, dpP1, dpP2)
        ' The circle marking goes on the arc's end point on CF.
        CircleMarking(dpP2)
    End Sub
    ''' <summary>
    ''' Draws a cut-on fly extension whose depth comes from the front mid-hip point rather than from
    ''' a fixed length. The extension is 1.5 wide. Its side line runs from the waist to 1.5 above
    ''' the mid-hip height, and an arc then ends at FMidHip itself.
    ''' </summary>
    Friend Sub CutOnFlyFront(ByVal CfWaistPt As modStructures.Point2d, ByVal FMidHip As modStructures.Point2d)

        Dim XDist As Double
        XDist = 1.5

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        dpP1.X = CfWaistPt.X + XDist : dpP1.Y = CfWaistPt.Y
        AddLineBP(CfWaistPt, dpP1)

        dpP0.X = CfWaistPt.X + XDist : dpP0.Y = CfWaistPt.Y
        ' The side line keeps the 1.5 offset but takes its x from FMidHip. This makes it follow
        ' the CF line's slope between the waist point and the mid-hip point.
        dpP1.X = FMidHip.X + XDist : dpP1.Y = FMidHip.Y + 1.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = FMidHip.X + XDist : dpP0.Y = FMidHip.Y + 1.5
        dpP1.X = FMidHip.X + XDist : dpP1.Y = FMidHip.Y + 1
        ' This assignment sets the arc's middle point, 0.25 from FMidHip at its height, and
        ' replaces the value set on the line before.
        dpP1.X = FMidHip.X + 0.25 : dpP1.Y = FMidHip.Y
        AddArcBP(dpP0, dpP1, FMidHip)

    End Sub
    ''' <summary>
    ''' Draws a separate fly piece that is 1.5 wide. Its depth depends on the lower style: Jeans 7,
    ''' Hip Huggers 6, and 8 otherwise. The piece has a top edge, a left edge 2 shorter than the
    ''' depth, a CF edge of full depth, and an arc joining the two bottoms. It is flipped after
    ''' seaming, then labelled and placed.
    ''' </summary>
    Friend Sub FlyFront()

        Dim YDist, XDist As Double

        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)

        XDist = 1.5

        Select Case udtStyleText.LStyle
            Case "Jeans"
                YDist = 7
            Case "Hip Huggers"
                YDist = 6
            Case Else
                YDist = 8
        End Select

        ' Fly Front
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -XDist : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' With YDist 7, this edge ends at y = -5 and the CF edge ends at y = -7. The arc spans
        ' that 2 gap and the 1.5 width.
        dpP0.X = -XDist : dpP0.Y = -(YDist - 2)
        dpP1.X = -XDist : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = -YDist
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' dpP0 is (0, -YDist) at this point, so the circle marks the bottom of the CF edge.
        CircleMarking(dpP0)

        dpP0.X = -XDist : dpP0.Y = -(YDist - 2)
        dpP1.X = -0.25 : dpP1.Y = -(YDist - 0.1)
        dpP2.X = 0 : dpP2.Y = -YDist
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -XDist : dpP0.Y = 0
        dpP1.X = -XDist : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = -YDist
        dpP1.X = 0 : dpP1.Y = -YDist
        AddLineBP(dpP0, dpP1)

        ' The extra True argument is passed only for the fly piece.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSFront, colUSFront, True)
        End If

        ' FlipSelected runs after the seams are added, so the flip applies to the seamed outline,
        ' and the label is placed afterward.
        FlipSelected(lyUSFront)

        dpP0.X = -1 : dpP0.Y = -1

        gsPieceName = "Fly"
        DrawText(dpP0, lyUSFront)

        ' Garments other than jumpsuits, pants and skirts set no target, so the label point (-1,
        ' -1) is passed to SeparatePieces.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                dpP0.X = 4 : dpP0.Y = gdSideseam
            Case gtSkirt
                dpP0.X = 4 : dpP0.Y = udtSetting.FinLength
        End Select

        SeparatePieces(lyUSFront, dpP0)

    End Sub
    ''' <summary>
    ''' Draws an elastic waistband. Its length is the front waist only for jumpsuits or when LWaist
    ''' is 10 or 12, and 2 * (F + B) otherwise. Jumpsuits use a fixed height of 2, and the other
    ''' garments use twice WaistbandWidth. The udtStyle.LClosure value then picks the end lines and
    ''' extensions. For pants and most skirt styles, a separate back band is drawn by
    ''' ElasticBackWaistband.
    ''' </summary>
    Friend Sub ElasticWaistband()

        Dim WaistLength As Double
        Dim WaistHeight As Double


        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        ' LWaist 12 zeroes only the back extension.
        WaistbandExtensions(FExtension, BExtension)
        If udtStyle.LWaist = 12 Then BExtension = 0

        ' Garment types not listed leave WaistLength at 0, which leaves only the extension lengths
        ' between the two ends.
        Select Case giGarmentType
            Case gtJumpsuit
                WaistLength = gdFWaistLength
                WaistHeight = 2
            Case gtPants
                Select Case udtStyle.LWaist
                    Case 10, 12
                        WaistLength = gdFWaistLength
                    Case Else
                        ' For example, front 7 and back 8 give a 30-long band. With LWaist 10 or
                        ' 12, only the 7-long front length is drawn.
                        WaistLength = (gdFWaistLength + gdBWaistLength) * 2
                End Select
            Case gtSkirt
                Select Case udtStyle.LWaist
                    Case 10, 12
                        WaistLength = gdFWaistLength
                    Case Else
                        WaistLength = (gdFWaistLength + gdBWaistLength) * 2
                End Select
        End Select

        Select Case giGarmentType
            Case gtJumpsuit
                dpP0.X = -WaistLength : dpP0.Y = 0
                dpP1.X = -WaistLength : dpP1.Y = WaistHeight
                AddLineBP(dpP0, dpP1)

                ' The CF marker runs SeamAll past both edges, so it crosses the seam allowance
                ' that AddSeams adds later.
                dpP0.X = 0 : dpP0.Y = WaistHeight + udtSetting.SeamAll
                dpP1.X = 0 : dpP1.Y = -udtSetting.SeamAll
                DrawCF(dpP0, dpP1)
                dpP0.X = FExtension : dpP0.Y = 0
                dpP1.X = -WaistLength : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = -WaistLength : dpP0.Y = WaistHeight
                dpP1.X = FExtension : dpP1.Y = WaistHeight
                AddLineBP(dpP0, dpP1)
            Case gtPants ' Pants
                Select Case udtStyle.LClosure
                    ' LClosure 0 closes the right end at x = 0, while the top and bottom edges
                    ' reach out to FExtension.
                    Case 0
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistLength : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case 1
                        ' The CB marker is at the band's full length, and the outline runs
                        ' BExtension beyond it.
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = -(WaistLength + BExtension) : dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension) : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + BExtension) : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case 6 'Button Placket
                        ' The button placket extends the far end by FExtension, not BExtension.
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2 'Zipper Extension
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = 0 'Bottom Waistband 1
                        dpP1.X = -(WaistLength + FExtension) : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(WaistLength + FExtension) : dpP0.Y = udtSetting.WaistbandWidth * 2  'Zipper Ending
                        dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension) : dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        '----------------------------------------------------------------------------------------------------
                    Case 2, 9, 14
                        ' LClosure 2, 9 and 14 put a CF marker at x = 0 and close the piece with
                        ' an edge at FExtension.
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistLength : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case 3
                    ' LClosure 3, 4 and 5 draw no outline here; seams, the label and placement
                    ' below still run.
                    Case 4
                    Case 5
                End Select
            Case gtSkirt ' Ladies Skirt '----------------------------------------------------------------------------------------------------
                Select Case udtStyle.LClosure
                    Case 0 ' Center Back
                        dpP0.X = -WaistLength : dpP0.Y = 0 ' Bottom Waistband 2
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        ' The CF marker extends SeamAll beyond both long edges, as in the jumpsuit
                        ' branch.
                        dpP0.X = 0 : dpP0.Y = (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll
                        dpP1.X = 0 : dpP1.Y = -udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistLength : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case 1
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = -(WaistLength + BExtension) : dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension) : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + BExtension) : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case 6 'Side Button Placket
                        ' As in the pants placket, the far end extends by FExtension past the CB
                        ' marker.
                        dpP0.X = -WaistLength : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension) : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(WaistLength + FExtension) : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension) : dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                    Case Else
                        dpP0.X = -WaistLength : dpP0.Y = 0 ' Bottom Waistband 3
                        dpP1.X = -WaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0 : dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension : dpP0.Y = 0
                        dpP1.X = -WaistLength : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -WaistLength : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = FExtension : dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension : dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        '----------------------------------------------------------------------------------------------------
                End Select
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyWaistband, colWaistband)
        End If

        ' The label is placed 4 in from the far end and 1 below the top. It uses twice
        ' WaistbandWidth for the height even for the jumpsuit, whose band is 2 high.
        dpP0.X = -(WaistLength - 4) : dpP0.Y = (udtSetting.WaistbandWidth * 2) - 1
        gsPieceName = "Waistband"
        DrawText(dpP0, lyWaistband)

        ' Here the Last call comes after the seams and label, unlike in RibbingWaistband, where it
        ' follows the first edge.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)



        ' Jumpsuits have no case here, so this routine does not call SeparatePieces for them.
        Select Case giGarmentType
            Case gtPants
                Select Case udtStyleText.LStyle
                    Case "Pull On"
                        dpP0.X = 0 : dpP0.Y = gdSideseam + 5 + 2
                        SeparatePieces(lyWaistband, dpP0)
                    Case Else
                        ' ElasticBackWaistband changes the active layer, reuses dpP0 and places
                        ' its own piece. The front band's target is therefore set only after that
                        ' call returns.
                        If udtStyleText.LDarts <> "Princess" Then
                            ElasticBackWaistband()
                        End If
                        dpP0.X = 0 : dpP0.Y = gdSideseam + 5 + 2
                        SeparatePieces(lyWaistband, dpP0)
                End Select
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 8
                    Case "Tiered"
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 12
                    Case Else
                        dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 5
                End Select
                ' For skirts, the front band is placed before the back band is drawn, whereas for
                ' pants the back band is drawn first.
                SeparatePieces(lyWaistband, dpP0)
                Select Case udtStyleText.LStyle
                    Case "Classic", "Pleated", "Yoked", "Inset Hem", "Gored"
                        ' Any LWaist value other than 1 adds a back band for these styles.
                        If udtStyle.LWaist <> 1 Then
                            ElasticBackWaistband()
                        End If
                    Case "Pull On"

                End Select
        End Select


    End Sub
    ''' <summary>
    ''' Draws a back-only band of one back waist length, with a height of twice WaistbandWidth, on
    ''' the back-waistband layer. LClosure 1 extends it by BExtension past a CB marker. Other
    ''' closures draw a plain edge at the CB for pants, or a CB marker alone for skirts.
    ''' </summary>
    Friend Sub ElasticBackWaistband()

        gActiveCAD.SetLayer(-1, lyBWaistband)
        gActiveCAD.SetColor(-1, colBWaistband)

        ' With LWaist 10, BExtension is set to 0 and FExtension keeps whatever value the caller
        ' left in it. Otherwise both are recomputed.
        If udtStyle.LWaist = 10 Then
            BExtension = 0
        Else
            WaistbandExtensions(FExtension, BExtension)
        End If

        Select Case udtStyle.LClosure
            Case 1
                dpP0.X = -(gdBWaistLength + BExtension) : dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension) : dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                ' The CB marker runs SeamAll beyond both edges, and the outline continues
                ' BExtension past it. For example, back 8 and BExtension 2 put the end at -10.
                dpP0.X = -gdBWaistLength : dpP0.Y = -udtSetting.SeamAll
                dpP1.X = -gdBWaistLength : dpP1.Y = (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                dpP0.X = -(gdBWaistLength + BExtension) : dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension) : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0 : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case Else
                'Stitching
                Select Case giGarmentType
                    Case gtPants
                        dpP0.X = -gdBWaistLength : dpP0.Y = 0
                        dpP1.X = -gdBWaistLength : dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' For skirts, the CB marker stands in for the far edge, so no plain line is
                    ' drawn at -gdBWaistLength.
                    Case gtSkirt
                        dpP0.X = -gdBWaistLength : dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBWaistLength : dpP1.Y = (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                End Select
                dpP0.X = -gdBWaistLength : dpP0.Y = (udtSetting.WaistbandWidth * 2)
                dpP1.X = 0 : dpP1.Y = (udtSetting.WaistbandWidth * 2)
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = 0
                dpP1.X = -gdBWaistLength : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0 : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
        End Select

        ' Unlike the other bands here, the label is drawn before the seams are added.
        dpP0.X = -(gdBWaistLength - 4) : dpP0.Y = (udtSetting.WaistbandWidth * 2) - 1
        gsPieceName = "Waistband"
        DrawText(dpP0, lyBWaistband)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyBWaistband, colBWaistband)
        End If
        ' The target x is 3 short of the negated body width. For other garment types, the label
        ' point is passed on unchanged.
        Select Case giGarmentType
            Case gtPants
                dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = gdSideseam + 5
            Case gtSkirt
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = udtSetting.FinLength + 8
                    Case "Tiered"
                        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = udtSetting.FinLength + 12
                    Case Else
                        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = udtSetting.FinLength + 5
                End Select
        End Select
        SeparatePieces(lyBWaistband, dpP0)

    End Sub
    ''' <summary>
    ''' Sets the front and back overlap lengths from the garment type and closure text. Because the
    ''' parameters are ByRef and callers pass the module fields, these assignments write into those
    ''' fields. For unmatched closure strings, gtJumpsuit and gtSheath, no value is assigned, and
    ''' the caller keeps whatever values the fields already held.
    ''' </summary>
    Friend Sub WaistbandExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

        Dim ButtonExtension As Double

        ' Button widths below 0.75 add 0.25, and widths from 0.75 upward, including exactly 0.75,
        ' add 0.5. For example, ButtonWidth 1 gives 1 / 2 + 0.5 = 1.
        If udtSetting.ButtonWidth < 0.75 Then
            ButtonExtension = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            ButtonExtension = 0.5
        End If

        Select Case giGarmentType
            Case gtSloper
                FExtension = 0
                BExtension = 2
            Case gtSkirt
                ' Skirts branch on the closure text in udtStyleText, while PantWaistband and
                ' ElasticWaistband branch on the numeric udtStyle.LClosure.
                Select Case udtStyleText.LClosure
                    Case "Button Front"
                        ' Both branches give the same result, so LWaist 4 changes nothing here.
                        Select Case udtStyle.LWaist
                            Case 4
                                FExtension = (udtSetting.ButtonWidth / 2) + ButtonExtension
                                BExtension = (udtSetting.ButtonWidth / 2) + ButtonExtension
                            Case Else
                                FExtension = (udtSetting.ButtonWidth / 2) + ButtonExtension
                                BExtension = (udtSetting.ButtonWidth / 2) + ButtonExtension
                        End Select
                    Case "Wrap Front"
                        ' Petal and the other wrap shapes both set each extension to twice its
                        ' dart position. For example, an FDartPosition of 3 gives 6.
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Petal"
                                FExtension = (udtSetting.FDartPosition * 2)
                                BExtension = (udtSetting.BDartPosition * 2)
                            Case Else
                                FExtension = (udtSetting.FDartPosition * 2)
                                BExtension = (udtSetting.BDartPosition * 2)
                        End Select
                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        FExtension = 2
                        BExtension = 0
                    Case "Back Zipper"
                        FExtension = 0
                        BExtension = 2
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5
                        BExtension = 0
                End Select
            Case gtPants
                Select Case udtStyleText.LClosure
                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        FExtension = 2
                        BExtension = 0
                    Case "Back Zipper"
                        FExtension = 0
                        BExtension = 2
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5
                        BExtension = 0
                End Select
            Case gtJacket
                FExtension = (udtSetting.ButtonWidth / 2) + ButtonExtension
                BExtension = 0
            Case gtJumpsuit
            Case gtSheath
        End Select

    End Sub
    ''' <summary>
    ''' Draws a peplum waistband of length 2 * (F + B), with a height of twice BeltWidth. The same
    ''' extension is added at both ends. Upper closure 3 or 4 adds CF markers at both ends.
    ''' Otherwise, back closure 3 sets the extension to BExtension and adds CB markers. Front-length
    ''' notches and a centre notch follow, and the piece is placed below the origin.
    ''' </summary>
    Friend Sub PeplumWaistband()

        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        GetExtensions(FExtension, BExtension)
        ' An upper closure of 10 or 11 removes the front extension, so the outline ends exactly at
        ' x = 0 and x = -2 * (F + B).
        If udtStyle.UClosure = 11 Or udtStyle.UClosure = 10 Then
            FExtension = 0
        End If


        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Then
            dpP0.X = 0 : dpP0.Y = udtSetting.BeltWidth * 2
            dpP1.X = 0 : dpP1.Y = 0
            DrawCF(dpP0, dpP1)
            dpP0.X = -(0.125) : dpP0.Y = 0.125
            DrawCFText(dpP0)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
            dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.BeltWidth * 2
            DrawCF(dpP0, dpP1)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0.125
            DrawCFText(dpP0)
        ElseIf udtStyle.BClosure = 3 Then
            ' From this point on, FExtension holds the back extension, and it is used for both
            ' ends of the outline below.
            FExtension = BExtension
            dpP0.X = 0 : dpP0.Y = udtSetting.BeltWidth * 2
            dpP1.X = 0 : dpP1.Y = 0
            DrawCB(dpP0, dpP1)
            ' The CB text is placed at KickPleatHeight above the bottom edge.
            dpP0.X = -(0.125) : dpP0.Y = udtSetting.KickPleatHeight
            DrawCBText(dpP0)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = 0
            dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP1.Y = udtSetting.BeltWidth * 2
            DrawCB(dpP0, dpP1)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = udtSetting.KickPleatHeight
            DrawCBText(dpP0)
        End If

        dpP0.X = FExtension : dpP0.Y = 0
        ' The outline spans -(2 * (F + B) + FExtension) to FExtension. For example, front 7, back
        ' 8 and an extension of 1 run it from -31 to 1, a length of 32.
        dpP1.X = -(((gdFWaistLength + gdBWaistLength) * 2) + FExtension) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(((gdFWaistLength + gdBWaistLength) * 2) + FExtension) : dpP0.Y = 0
        dpP1.X = -(((gdFWaistLength + gdBWaistLength) * 2) + FExtension) : dpP1.Y = udtSetting.BeltWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(((gdFWaistLength + gdBWaistLength) * 2) + FExtension) : dpP0.Y = udtSetting.BeltWidth * 2
        dpP1.X = 0 + FExtension : dpP1.Y = udtSetting.BeltWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension : dpP0.Y = udtSetting.BeltWidth * 2
        dpP1.X = FExtension : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The notches sit one front length in from each band end and at the -(F + B) midpoint.
        ' With front 7 and back 8, they fall at -7, -23 and -15.
        dpP0.X = -gdFWaistLength : dpP0.Y = 0
        dpP1.X = -gdFWaistLength : dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)
        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength) : dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)
        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = 0
        dpP1.X = -(gdFWaistLength + gdBWaistLength) : dpP1.Y = udtSetting.BeltWidth * 2
        DrawNotch(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyWaistband, colWaistband)
        End If


        dpP0.X = -4 : dpP0.Y = udtSetting.BeltWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, lyWaistband)

        ' The target lies below the origin by the finished length plus 3.
        dpP0.X = 0 : dpP0.Y = -(3 + udtSetting.FinLength)
        SeparatePieces(lyWaistband, dpP0)

    End Sub
    ''' <summary>
    ''' Draws one half of a stretch yoke that is cut on the fold. It spans the front plus back waist
    ''' length and is twice LYokeDepth high. The fold side at -WaistLength is drawn only as a CF
    ''' marker tagged as a mirror line, while the other three sides are plain edges.
    ''' </summary>
    Friend Sub StretchYokeWaistband()

        gActiveCAD.SetLayer(-1, lyWaistband)
        gActiveCAD.SetColor(-1, colWaistband)

        Dim WaistLength As Double
        WaistLength = gdFWaistLength + gdBWaistLength

        FExtension = 0
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -WaistLength : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The fold marker extends SeamAll past both edges. Last is called right after it, so the
        ' mirror-line tag is applied to this marker.
        dpP0.X = -WaistLength : dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -WaistLength : dpP1.Y = (udtSetting.LYokeDepth * 2) + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -(WaistLength - 0.25) : dpP0.Y = udtSetting.LYokeDepth
        ' The fold text is placed 0.25 inside the fold at mid-height and uses the gdRAngle angle.
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = -WaistLength : dpP0.Y = (udtSetting.LYokeDepth * 2)
        dpP1.X = 0 : dpP1.Y = (udtSetting.LYokeDepth * 2)
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = (udtSetting.LYokeDepth * 2)
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(WaistLength - 4) : dpP0.Y = (udtSetting.LYokeDepth * 2) - 1
        gsPieceName = "Stretch Yoke on fold from stretch fabric"
        DrawText(dpP0, lyWaistband)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyWaistband, colWaistband)
        End If

        ' Only pants and skirts call SeparatePieces for this piece.
        Select Case giGarmentType
            Case gtPants
                dpP0.X = 0 : dpP0.Y = gdSideseam + 5
                SeparatePieces(lyWaistband, dpP0)
            Case gtSkirt
                dpP0.X = 0 : dpP0.Y = udtSetting.FinLength + 5
                SeparatePieces(lyWaistband, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Draws one strip to be cut into seven belt loops, and marks six cut lines between them. The
    ''' strip height is 1 plus both seam allowances. Each loop is WaistbandWidth + 0.5 + 2 * SeamAll
    ''' long. For example, WaistbandWidth 1 and SeamAll 0.5 give a height of 2, loops 2.5 long, and
    ''' a 17.5 strip.
    ''' </summary>
    Friend Sub BeltLoops()

        Dim XDist, YDist As Double

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)

        YDist = 1 + (udtSetting.SeamAll * 2)
        XDist = ((udtSetting.WaistbandWidth + 0.5 + (udtSetting.SeamAll * 2)) * 7) '7 - 1 1/2" belt loops for the waistband

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = YDist
        AddLineBP(dpP0, dpP1)
        ' Last runs right after the left end line, and glEHandle0 then goes to SetDoNotCopyXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = XDist : dpP0.Y = 0
        dpP1.X = XDist : dpP1.Y = YDist
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = XDist : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = YDist
        dpP1.X = XDist : dpP1.Y = YDist
        AddLineBP(dpP0, dpP1)

        Dim SpaceLength As Double
        ' Dividing the strip by 7 gives back a single loop length, which is the spacing for the
        ' cut markings.
        SpaceLength = XDist / 7
        'Markings on Belt Loops
        Dim i As Integer
        Dim XPos As Double

        XPos = SpaceLength

        ' Six passes place markings at 1 to 6 loop lengths, such as 2.5, 5, and on to 15 in the
        ' example. Both strip ends remain uncut, which leaves seven loops.
        For i = 0 To 5
            dpP0.X = XPos : dpP0.Y = YDist
            dpP1.X = XPos : dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)
            XPos = XPos + SpaceLength
        Next

        dpP0.X = 1 : dpP0.Y = YDist * 0.6
        gsPieceName = "Belt Loops"
        DrawText(dpP0, lyStraps)

        ' Garment types not listed keep the label point (1, 0.6 * YDist) as the target.
        Select Case giGarmentType
            Case gtJumpsuit, gtPants
                Select Case udtStyleText.LStyle
                    Case "Dojo Pants"
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = gdSideseam + 8
                    Case Else
                        ' Most pant styles are offset by five band widths beyond the side seam,
                        ' while Dojo Pants use a fixed 8.
                        dpP0.X = -(gdFWaistLength + gdBWaistLength) : dpP0.Y = gdSideseam + (udtSetting.WaistbandWidth * 5)
                End Select
            Case gtSkirt
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2) : dpP0.Y = udtSetting.FinLength + (udtSetting.WaistbandWidth * 5)
        End Select
        SeparatePieces(lyStraps, dpP0)

    End Sub
End Module
