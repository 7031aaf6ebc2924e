' Drafts the back of the tiered slacks, the front and back of the puzzle slacks, and the front of
' a straight darted yoke pant onto the active CAD layers. Each routine passes the module's shared
' points to GetPantDimensions. It then sets the side seam and inseam length points, and draws the
' waist, side seam, hip mark, grainline and crotch curve. It hands the leg shape to a
' style-specific routine in modPantLengths, adds seam allowances when SeamAll is positive, and,
' except for the yoke front, moves the pieces apart with SeparatePieces. The points dpP0, dpP1, Ss
' and Inseam are module-level scratch values reused from step to step, so the order of the steps
' inside each routine matters. Lengths such as gdBWaistLength and gdBCrotchLength are written to
' globals as the pieces are drawn.
Option Strict Off
Option Explicit On

Partial Module modKnitPantStyles

    '=========================================================================
    '=========================================================================
#Region "  BACK PANT STYLES "
    Friend Sub TieredSlacksBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
        ' Every later step reads the points passed here, so this call comes before any drawing.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        ' BMidSideHip keeps the side hip X and sits 0.25 above it. It is the middle point of the
        ' curved side seam at 38. A side hip of (10, 20) gives (10, 20.25).
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25
        ' The knee point sits KneeDepth below the side waist and is raised by SsDrop. With side
        ' waist Y 0, KneeDepth 22 and SsDrop 0.5 it lands at Y -21.5. Only Y is set here.
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        ' Odd LWaist codes 1, 3, 5 and 7 draw a casing. The codes 2, 4 and 6 draw a plain waist
        ' line and record its length. Any other code draws no waist.
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                modWaistCasings.DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        ' A wild cut and a contour waist (WaistFit 3) both take a straight side seam. Closure 15
        ' replaces that line with markings. Every other case gets the arc through BMidSideHip.
        If udtStyle.WildCut Then
            Select Case udtStyle.LClosure
                Case 15 : DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        ElseIf udtStyle.WaistFit = 3 Then 'Contour waist
            Select Case udtStyle.LClosure
                Case 15 : DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            AddArcBP(BSideWaist, BMidSideHip, BSideHip)
        End If
        FilledRectangleMarking(BSideHip)
        dpP1.X = BSideHip.X
        ' The short vertical line below the side hip is 1 + HipShape long. HipShape 0.5 gives a
        ' 1.5 drop.
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        ' The back grainline sits BGrain to the left of the side hip, while the front uses
        ' +FGrain. It runs from 2 below the centre back waist to 4 below the side hip.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = BSideHip.Y - 4
        modMarkings.DrawGrainline(dpP0, dpP1)
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        ' LegLength holds the crotch curve length and is added to the straight centre back segment
        ' at 58.
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        ' A jumpsuit with ULength 0 leaves out the centre back line from mid hip to waist. That
        ' segment is still counted in gdBCrotchLength.
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 0 Then
                AddLineBP(BMidHip, CbWaistPt)
            End If
        Else
            AddLineBP(BMidHip, CbWaistPt)
        End If
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        If udtStyle.LClosure = 15 Then
            ' Closure 15 adds the side button closure once the side seam and crotch are in place.
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip) 'lzip
        End If
        ' The leg below the hip, including side seam, inseam and hem, is drawn by the tiered
        ' routine from the points set above.
        modPantLengths.DrawTieredPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
        ' Seam allowances for the three extra leg layers are added before they are moved at the
        ' end.
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSSBack, colLSSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLCBack, colLCBack, True)
        Select Case giGarmentType
            Case gtJumpsuit
                ' ULength 1 and 3 shift the back down by front waist Y + 3, and ULength 2 by + 7.
                ' Any other value shifts it by the waist Y only, then moves it to the upper back
                ' layer and seams it there.
                Select Case udtStyle.ULength
                    Case 1, 3
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CfWaistPt.Y + 3)
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                    Case 2
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CfWaistPt.Y + 7)
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                    Case Else
                        dpP0.Y = -CfWaistPt.Y
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
                End Select
                ' Each following layer drops 4 below the previous one. With CfWaistPt.Y 10 and
                ' ULength 1, the Y offsets are -13, -17, -21 and -25.
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLCBack, dpP0)
            Case Else
                ' The label sits gdBodyWidth - 2 to the left of the origin, 4 below the centre
                ' back waist. The back is then placed at X FSideHip.X, Y 0, and the other layers
                ' step down 4 at a time.
                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                gsPieceName = "Back"
                modText.DrawText(dpP0, lyLBack)
                If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLCBack, dpP0)
        End Select
    End Sub

#End Region 'PANT STYLES
    'SLACK STLYES
    '=========================================================================
    Friend Sub PuzzleSlacksFront()
        ' Any exception stops the drawing and is reported through GeneralError under this method's
        ' name.
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            SlackFrontPantLength(Ss, Inseam)
            ' The knee line supplies SsAtKnee and InseamAtKnee. SsAtKnee.Y is then reset at 122
            ' with the same formula the back uses.
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            FMidSideHip.X = FSideHip.X
            FMidSideHip.Y = FSideHip.Y + 0.25
            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            Select Case udtStyle.LWaist
                Case 1, 3, 5, 7
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 2, 4, 6
                    ' For a seated figure with a centre front drop, the waist is two arcs that
                    ' meet at its midpoint. Each arc's middle point is 0.25 along X from its outer
                    ' end. gdFWaistLength is the sum of both arc lengths.
                    If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                        LocateMid(CfWaistPt, FSideWaist, dpP0)
                        dpP1.X = FSideWaist.X + 0.25 : dpP1.Y = FSideWaist.Y
                        AddArcBP(FSideWaist, dpP1, dpP0)
                        gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)
                        dpP1.X = CfWaistPt.X - 0.25 : dpP1.Y = CfWaistPt.Y
                        AddArcBP(CfWaistPt, dpP1, dpP0)
                        gdFWaistLength += LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                    Else
                        AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select
            ' Only the contour waist (WaistFit 3) gets a straight side seam here, with closure 15
            ' drawn as markings. The wild cut flag is not checked on the front.
            Select Case udtStyle.WaistFit
                Case 3 'contour
                    Select Case udtStyle.LClosure
                        Case 15 : DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else ' waist fit
                    AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            ' The closure is drawn before the hip mark, using the waist and side points already
            ' set.
            If udtStyle.LClosure = 15 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip) 'lzip
            End If
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            ' The front grainline is offset FGrain to the right of the side hip and runs from 2
            ' below the centre front waist to 4 below the hip.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = FSideHip.Y - 4
            modMarkings.DrawGrainline(dpP0, dpP1)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ' A jumpsuit gets its front closures in place of the centre front line. The straight
            ' segment is still added to gdFCrotchLength at 170.
            If giGarmentType = gtJumpsuit Then 'j 
                DrawJumpsuitFrontClosures()
            Else
                AddLineBP(CfWaistPt, FMidHip)
            End If
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength 'part of armscye measurement
            ' A seated figure gets a crotch tuck between mid hip and side hip.
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If
            ' The puzzle leg routine draws everything below the hip from the side, crotch and hem
            ' values.
            modPantLengths.DrawPuzzlePantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSFront, colLSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLSSFront, colLSSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyLCFront, colLCFront, True)
            Select Case giGarmentType
                Case gtJumpsuit
                    ' ULength 1 and 3 shift the front down by waist Y + 3, and ULength 2 by + 7.
                    ' Full length shifts it by waist Y, moves it to the upper front layer, and
                    ' stores that Y in gdSloperYOffset.
                    Select Case udtStyle.ULength
                        Case 1
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                            SeparatePieces(lyLFront, dpP0)
                        Case 2 'Capri
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 7)
                            SeparatePieces(lyLFront, dpP0)
                        Case 3 'romper same as pants
                            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                            dpP0.X = 0
                            dpP0.Y = -(CfWaistPt.Y + 3)
                            SeparatePieces(lyLFront, dpP0)
                        Case Else 'full length
                            dpP0.X = 0
                            dpP0.Y = -CfWaistPt.Y
                            SeparatePieces(lyLFront, dpP0)
                            ChangeJumpsuitLayers(lyLFront, lyUFront)
                            gdSloperYOffset = CfWaistPt.Y
                            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
                    End Select
                Case Else
                    ' The label sits halfway to the side hip, LFDartLength + 1 below the centre
                    ' front waist. dpP0 is then reset to the origin, so the extra layers step down
                    ' from Y 0.
                    dpP0.X = FSideHip.X / 2
                    dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
                    gsPieceName = "Front"
                    DrawStyleText(dpP0, lyLFront)
                    If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
                    dpP0.X = 0
                    dpP0.Y = 0
            End Select
            ' The extra layers step down 4 each from the last offset. With a non-jumpsuit they
            ' land at Y -4, -8 and -12 at X 0.
            dpP0.Y = dpP0.Y - 4
            SeparatePieces(lyLSFront, dpP0)
            dpP0.Y = dpP0.Y - 4
            SeparatePieces(lyLSSFront, dpP0)
            dpP0.Y = dpP0.Y - 4
            SeparatePieces(lyLCFront, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub PuzzleSlacksBack()
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, modLayerConstants.colLBack)
        ' This routine follows the tiered back step for step. The differences are that the closure
        ' comes before the hip mark, the leg uses the puzzle routine, and jumpsuit offsets use the
        ' centre back waist Y.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        SlackBackPantLength(Ss, Inseam)
        BMidSideHip.X = BSideHip.X
        BMidSideHip.Y = BSideHip.Y + 0.25
        SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
        Select Case udtStyle.LWaist
            Case 1, 3, 5, 7
                modWaistCasings.DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 2, 4, 6
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select
        If udtStyle.WildCut Then
            Select Case udtStyle.LClosure
                Case 15 : DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        ElseIf udtStyle.WaistFit = 3 Then 'Contour waist
            Select Case udtStyle.LClosure
                Case 15 : DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        Else
            AddArcBP(BSideWaist, BMidSideHip, BSideHip)
        End If
        ' Closure 15 is drawn right after the side seam, before the hip mark.
        If udtStyle.LClosure = 15 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip) 'lzip
        End If
        FilledRectangleMarking(BSideHip)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = BSideHip.Y - 4
        modMarkings.DrawGrainline(dpP0, dpP1)
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        If giGarmentType = gtJumpsuit Then
            If udtStyle.ULength <> 0 Then
                AddLineBP(BMidHip, CbWaistPt)
            End If
        Else
            AddLineBP(BMidHip, CbWaistPt)
        End If
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
        ' The puzzle leg routine draws everything below the back hip.
        modPantLengths.DrawPuzzlePantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSBack, colLSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLSSBack, colLSSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(lyLCBack, colLCBack, True)
        Select Case giGarmentType
            Case gtJumpsuit
                ' ULength 1 and 3 offset by centre back waist Y + 3, and ULength 2 by + 7. Any
                ' other value uses waist Y alone and moves the piece to the upper back layer.
                Select Case udtStyle.ULength
                    Case 1
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CbWaistPt.Y + 3)
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                    Case 2
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CbWaistPt.Y + 7)
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                    Case 3
                        If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                        dpP0.Y = -(CbWaistPt.Y + 3)
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                    Case Else
                        dpP0.Y = -CbWaistPt.Y
                        dpP0.X = gdBackXOffset
                        SeparatePieces(lyLBack, dpP0)
                        ChangeJumpsuitLayers(lyLBack, lyUBack)
                        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
                End Select
                ' The three extra layers follow 4 apart. With CbWaistPt.Y 12 and ULength 2, they
                ' sit at -23, -27 and -31.
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLCBack, dpP0)
            Case Else
                ' As in the tiered back, the label goes near the centre back, and the piece is
                ' placed at X FSideHip.X before the extra layers step down.
                dpP0.X = -(gdBodyWidth - 2)
                dpP0.Y = CbWaistPt.Y - 4
                gsPieceName = "Back"
                modText.DrawText(dpP0, lyLBack)
                If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)
                dpP0.X = FSideHip.X
                dpP0.Y = 0
                SeparatePieces(lyLBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLSSBack, dpP0)
                dpP0.Y = dpP0.Y - 4
                SeparatePieces(lyLCBack, dpP0)
        End Select
    End Sub

    '=========================================================================
    Friend Sub StraightDartedYokePantFront()
        ' Any exception is passed to GeneralError with this method's name.
        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, modLayerConstants.colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                              FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
            modPantLengths.SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            'yoke width from height in PantSlackStyles()
            dYokeWidth = udtSetting.LYokeDepth
            ' P0 is the centre front point one yoke width below the waist. It is the top of the
            ' centre front line at 365 and the start of the crotch length.
            P0.X = CfWaistPt.X : P0.Y = CfWaistPt.Y - dYokeWidth
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            ' FSideWaist is also passed as the result of LocatePtArc, so it becomes the point
            ' dYokeWidth along the side arc. The original waist Y is kept for the cuff knee height
            ' at 379.
            Dim dSideWaistY As Double = FSideWaist.Y
            LocatePtArc(FSideWaist, dpP1, FSideHip, dYokeWidth, FSideWaist)
            ' The yoke seam runs from the lowered centre front point to the new side point, and
            ' its length goes to gdFYokeLength.
            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y - dYokeWidth
            AddLineBP(dpP0, FSideWaist)
            gdFYokeLength = LINELENGTH(dpP0, FSideWaist)
            ' The side seam is redrawn from the yoke point to the hip, with the middle point 0.25
            ' above the side hip.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            ' The knee line is drawn only when the finished length is greater than KneeDepth minus
            ' gdCrotchDepth. With KneeDepth 22 and crotch depth 10, a length of 12 or less skips
            ' it.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            ' This grainline starts at side hip level and ends 2 above the side seam length point
            ' Ss.
            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            modMarkings.DrawGrainline(dpP0, dpP1)
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(P0, FMidHip)
            ' The crotch length is measured from the yoke line, not the waist.
            gdFCrotchLength = LINELENGTH(P0, FMidHip) + LegLength 'part of front crotch length, outseam is not
            modPantLengths.DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            ' Hemline 5 draws a rolled cuff. Leg style 2 uses a point 0.75 inside FCrotchExt, and
            ' styles 1 and 4 use a straight-leg cuff. Any other leg style draws no cuff and no
            ' hemline.
            If udtStyle.PantsHemline = 5 Then
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = FCrotchExt - 0.75 : dpP1.Y = FCrotchPt.Y - FCrotchExt
                        modPantLengths.RolledCuff(dpP0, Ss, dpP1, Inseam)
                    Case 1, 4
                        ' The cuff ends are set at knee height, FHem plus twice KneeCir apart and
                        ' centred on grain. With side hip X 10, FGrain 4, FHem 8 and KneeCir 0.5,
                        ' they fall at X 18.5 and 9.5.
                        dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                        dpP0.Y = dSideWaistY - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                        dpP1.Y = dSideWaistY - udtSetting.KneeDepth + udtSetting.SsDrop
                        modPantLengths.StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Else
                ' Every other hemline code uses the standard front hem.
                modPantLengths.DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            End If
            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If
            ' Only the main front layer gets seams here, and the piece is not moved.
            If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)
            dpP0.X = FSideHip.X / 2
            ' The label sits halfway to the side hip, 4 below the yoke point P0.
            dpP0.Y = P0.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyLFront)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
