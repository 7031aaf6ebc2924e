''' <summary>
''' Builds the front bodice neckline for the chosen neckline style. It places points from the body
''' measurements (udtMeas), the style choices (udtStyle, udtStyleText) and the settings
''' (udtSetting), then emits lines, arcs and markings through AddLineBP, AddArcBP, DrawCF,
''' DrawMarkings and related calls on the active CAD layer. DrawFrontNeckline is the main
''' dispatcher: it reads the neck and shoulder points from gdpFNeckPt and gdpFShldPt, sets the layer
''' and colour, and hands each style to one shape routine. The raglan, yoke, shirt-yoke,
''' right-front, strapped and off-shoulder entry points reuse those shape routines. When
''' udtStyle.FDarts is 7, many routines first turn their construction points about the upper dart
''' point FUDartPoint by SideDartAngle. Results go back through globals, chiefly gdpFNeckPt and
''' gdFNeckLength, and every routine shares the module-level scratch points and LegLength, so a
''' routine that calls another sees those fields as the callee left them.
''' </summary>
Module modNecklineShapesFront
    '
    'Calculates and Draws Necklines for Front patterns
    '
    Dim dpP0 As New Point2d 'used to store points for drawing mark
    Dim dpP1 As New Point2d 'used to store points for drawing mark
    Dim dpP2 As New Point2d 'used to store points for drawing mark
    ''' <summary>
    ''' Scratch points P0 to P3 hold seam-allowance corners, pleat positions and turned construction
    ''' points. Each routine sets them before use, and a nested call can overwrite them.
    ''' </summary>
    Dim P0 As New Point2d
    Dim P1 As New Point2d
    Dim P2 As New Point2d
    Dim P3 As New Point2d
    ''' <summary>
    ''' Set only by OffShoulderFrontNeckline and passed on to DrawAlternateCenterFront there:
    ''' SeamAll for a cut-on train or a shaped hem, HemWidth for a flat hem.
    ''' </summary>
    Dim HemAllowance As Double = 0
    Dim CenterTop As New Point2d
    Dim CenterBottom As New Point2d 'center of jewel legs
    Dim Int1 As New Point2d
    Dim BNeckPt As New Point2d
    ''' <summary>
    ''' Upper dart point filled by GetFrontDartPoint; it is the pivot of every FDarts-7 rotation.
    ''' OffShoulderFrontNeckline and DrawShirtYokeFrontNeckline pass it on without calling
    ''' GetFrontDartPoint, so they use whatever value the last such call stored.
    ''' </summary>
    Dim FUDartPoint As New Point2d
    Dim FLDartPoint As New Point2d
    ''' <summary>
    ''' Filled by GetExtensions. It is the X of the vertical line where seam-allowance hems meet
    ''' centre front, and DrawYokeFrontNeckline sets it to 8 for a slanted yoke.
    ''' </summary>
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    ''' <summary>
    ''' Distance from a pivot to a point, measured just before each LinePt call so that the point
    ''' keeps that distance while it is turned. The halter case also stores it, rounded, in
    ''' gdBLegLength.
    ''' </summary>
    Dim LegLength As Double = 0
    Dim dAngle As Double = 0
    ''' <summary>
    ''' Centre-front neck point filled by GetCfNeckPoint. Several routines then move it (turning,
    ''' depth clamps), so it holds the unaltered value only straight after that call.
    ''' </summary>
    Dim CfNeckPt As New Point2d
    ''' <summary>
    ''' NeckTop and NeckBottom are the two ends of a neck dart opening: NeckBottom is offset 11/16
    ''' from the neck point X and 13/16 from the CF neck Y, and NeckTop is NeckBottom turned about
    ''' FUDartPoint by SideDartAngle.
    ''' </summary>
    Dim NeckTop As New Point2d
    Dim NeckBottom As New Point2d
    Dim dpMidDart As New Point2d

    ''' <summary>
    ''' Dispatches on udtStyle.FNeckline. Most shape routines update gdpFNeckPt and gdFNeckLength;
    ''' the Halter case writes gdpDrapedFNeckPt and gdBLegLength instead, and a style value that
    ''' matches no case draws nothing.
    ''' </summary>
    Friend Sub DrawFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        'Controls the Neckline drawing
        Dim dpNeck As New Point2d
        Dim dpShoulder As New Point2d
        Dim Flat As Double = 0
        Dim YokeSeam As Double = 0
        Dim dFrontNeckPoint As Double = 0
        Dim dpCfNeckPnt As New Point2d

        ' Flat is 0.25 when ButtonWidth is under 0.75 and 0.5 from 0.75 up; for example
        ' ButtonWidth 0.5 gives 0.25 and ButtonWidth 0.75 gives 0.5.
        If udtSetting.ButtonWidth < 0.75 Then Flat = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then Flat = 0.5
        ' The CF neck point and dart points are fetched before the dispatch because several inline
        ' cases below read dpCfNeckPnt and FUDartPoint directly.
        GetCfNeckPoint(dpCfNeckPnt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' dpNeck and dpShoulder are new points filled field by field, so the routines can turn
        ' them without moving gdpFNeckPt or gdpFShldPt. Cases that need the moved point stored,
        ' such as Strap, copy it back themselves.
        dpNeck.X = gdpFNeckPt.X
        dpNeck.Y = gdpFNeckPt.Y
        dpShoulder.X = gdpFShldPt.X
        dpShoulder.Y = gdpFShldPt.Y
        ' Layer and colour are set once here, so every routine draws on the caller's layer unless
        ' it switches layer itself, as DrawJewelNeckline with FDarts 12 and DrawVictorianNeckline
        ' do.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.FNeckline
            Case giNeck_Bell
                DrawFrontBellNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_DoublePoint
                DrawFrontDoublePointedNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_DrapedHeart
                DrawFrontHeartNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_DrapedInvertedTriangle
                DrawFrontInvertedTriangleNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_FNotchedVee
                DrawFrontNotchedVeeNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Oval
                DrawFrontOvalNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_OpenSquare
                DrawFrontOpenSquareNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Petals
                DrawFrontPetalNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Pointed
                DrawFrontPointedNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_PointedUp
                DrawFrontPointedUpNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_NotchedSquare
                DrawFrontNotchedSquareNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_PointedSweetheart
                DrawFrontPointedSweetheartNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_RoundedSquare
                DrawFrontRoundedSquareNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Scalloped
                DrawFrontScallopedNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Star
                DrawFrontStarNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Teardrop
                DrawFrontTeardropNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_Tunic
                DrawFrontTunicNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)
            Case giNeck_DiagonalKeyhole
                DrawFrontDiagonalKeyholeNeckline(dpNeck, FrontFinLength, iLayerNum, LayerColor)

            ' The routines from here on take BustAdj and SideDartAngle instead of layer and
            ' colour, and draw on the layer set above.
            Case giNeck_Funnel
                DrawFunnelNeck(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_BuiltUp
                DrawBuiltUpNeck(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_Draped
                DrawDrapedNeckline(dpShoulder, FrontFinLength, BustAdj, dpNeck, SideDartAngle)
            Case giNeck_Victorian
                DrawVictorianNeckline(dpShoulder, BustAdj, dpNeck, SideDartAngle)
            Case giNeck_Pleated
                DrawPleatedNeckline(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_Stepped
                DrawSteppedNeckline(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_FTriangle
                DrawTriangleNeckline(FrontFinLength, BustAdj, dpNeck)
            Case giNeck_Keyhole
                DrawKeyholeNeckline(FrontFinLength, BustAdj, dpNeck)
            Case giNeck_Diamond
                DrawDiamondNeckline(FrontFinLength, BustAdj, dpNeck)
            ' Scoop and InvertedU share one routine, which tells them apart by reading
            ' udtStyle.FNeckline itself.
            Case giNeck_Scoop, giNeck_InvertedU
                DrawScoopNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_JeweledVee
                DrawJeweledVeeNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_VeeBoat
                DrawVeeBoatNeckline(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_Vee
                DrawVeeNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_CurvedVee
                DrawCurvedVeeNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_Taj
                DrawTajNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_Sweetheart
                DrawSweetHeartNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_Square
                DrawSquareNeckline(BustAdj, FUDartPoint, dpNeck, SideDartAngle)
            Case giNeck_Round, giNeck_Jewel, giNeck_FlaredJewel
                DrawJewelNeckline(BustAdj, dpNeck, SideDartAngle)
            Case giNeck_YokeCurved
                ' A single arc joins the CF neck point to the neck point, bowed through a control
                ' point at X 0, a quarter inch past the CF neck Y.
                dpP1.X = 0
                dpP1.Y = dpCfNeckPnt.Y + 0.25
                AddArcBP(dpCfNeckPnt, dpP1, dpNeck)
            Case giNeck_Strap
                ' The strap angle is fixed at 0.2, replacing the caller's SideDartAngle. The neck
                ' point is turned about FUDartPoint by that angle before the arc is drawn to it.
                SideDartAngle = 0.2
                LegLength = LineLength(FUDartPoint, dpNeck)
                LinePt(FUDartPoint, dpNeck, LegLength, SideDartAngle, dpNeck)
                dpP1.X = -0.25
                dpP1.Y = dpCfNeckPnt.Y
                AddArcBP(dpCfNeckPnt, dpP1, dpNeck)
                ' The arc length becomes gdFNeckLength, and the point half that length along the
                ' arc gets a circle mark; for example, a 6-inch arc is marked 3 inches from the CF
                ' neck point.
                gdFNeckLength = LengthOfArc(dpCfNeckPnt, dpP1, dpNeck)
                LocatePtArc(dpCfNeckPnt, dpP1, dpNeck, gdFNeckLength / 2, dpP0)
                CircleMarking(dpP0)
                ' The turned neck point is written back so that later shoulder construction starts
                ' from it.
                gdpFNeckPt.X = dpNeck.X
                gdpFNeckPt.Y = dpNeck.Y

            Case giNeck_Halter, giNeck_JrHalter
                ' The neck point is turned about the shoulder point by four times SideDartAngle
                ' and stored in gdpDrapedFNeckPt, while gdpFNeckPt stays unchanged. The
                ' shoulder-to-neck distance, rounded to three decimals (4.12345 becomes 4.123),
                ' goes to gdBLegLength.
                LegLength = LineLength(dpShoulder, dpNeck)
                LinePt(dpShoulder, dpNeck, LegLength, SideDartAngle * 4, gdpDrapedFNeckPt)
                gdBLegLength = Math.Round(LegLength, 3)

            Case giNeck_Princess

                ' dpP1 is the arc's control point, a quarter inch toward negative X from CF at the
                ' CF neck height, shifted by FNeckWidth. With FDarts 7 it is turned about
                ' FUDartPoint together with the CF and shoulder points.
                dpP1.X = dpCfNeckPnt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = dpCfNeckPnt.Y
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpCfNeckPnt)
                        LinePt(FUDartPoint, dpCfNeckPnt, LegLength, SideDartAngle, dpCfNeckPnt)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, dpShoulder)
                        LinePt(FUDartPoint, dpShoulder, LegLength, SideDartAngle, dpShoulder)
                End Select
                ' For the right-hand piece the control point and shoulder are mirrored across X =
                ' 0 and the one-inch shoulder stub runs toward negative X; otherwise the stub runs
                ' toward positive X. Either way the arc ends at the stub's far end dpP0, not at
                ' the neck point.
                Select Case giFBodySide
                    Case PatternRight
                        dpP1.X = dpCfNeckPnt.X + 0.25 - udtSetting.FNeckWidth
                        dpP1.Y = dpCfNeckPnt.Y
                        dpShoulder.X = -dpShoulder.X
                        dpP0.X = dpShoulder.X - 1
                        dpP0.Y = dpShoulder.Y
                        AddLineBP(dpShoulder, dpP0)
                        AddArcBP(dpCfNeckPnt, dpP1, dpP0)
                    Case Else
                        dpP0.X = dpShoulder.X + 1
                        dpP0.Y = dpShoulder.Y
                        AddLineBP(dpShoulder, dpP0)
                        AddArcBP(dpCfNeckPnt, dpP1, dpP0)
                End Select

            Case giNeck_U
                ' The U is two arcs meeting at dpP0, which sits two inches from CF at Cf + 0.5 +
                ' 2·BustAdj plus the height offset. The first arc runs from dpP0 to the neck point
                ' through a control point a quarter inch further out; for example, FNeckWidth 0
                ' gives dpP0 X -2 and control X -2.25.
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -2.25 + udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, gdpFNeckPt)
                        ' With FDarts 7 the global neck point itself is turned in place here, so
                        ' it stays turned after this call.
                        LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                End Select
                AddArcBP(dpP0, dpP1, gdpFNeckPt)

                ' dpP0 is rebuilt from the raw offsets because the block above already turned it;
                ' turning it again would double the rotation. The second arc joins dpP0 to the CF
                ' neck point.
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -0.25
                dpP1.Y = dpCfNeckPnt.Y
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, dpCfNeckPnt)
                        LinePt(FUDartPoint, dpCfNeckPnt, LegLength, SideDartAngle, dpCfNeckPnt)
                End Select
                AddArcBP(dpP0, dpP1, dpCfNeckPnt)

            Case giNeck_YokeStraight
                ' This fills gdpFArmscyeInt, the point on the upper armhole. The yoke edge is a
                ' straight line from CF to that point.
                CalcFrontUpperArmscyeInt(dpCfNeckPnt.Y)
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpCfNeckPnt)
                        LinePt(FUDartPoint, dpCfNeckPnt, LegLength, SideDartAngle, dpCfNeckPnt)
                        LegLength = LineLength(FUDartPoint, gdpFArmscyeInt)
                        LinePt(FUDartPoint, gdpFArmscyeInt, LegLength, SideDartAngle, gdpFArmscyeInt)
                End Select
                AddLineBP(dpCfNeckPnt, gdpFArmscyeInt)
            Case giNeck_Boat
                ' The boat routine receives the CF neck point fetched at the top of this routine
                ' rather than fetching its own.
                DrawBoatNeckline(BustAdj, FUDartPoint, dpCfNeckPnt, dpNeck, SideDartAngle)

            Case giNeck_ShawlCollar
                ' ShawlType 1 to 4 each choose one collar routine; any other value draws no
                ' collar.
                Select Case udtStyle.ShawlType
                    Case 1
                        ShawlCollar(BustAdj, iLayerNum, LayerColor)
                    Case 2
                        WingShawlCollar(BustAdj, iLayerNum, LayerColor)
                    Case 3
                        NotchedShawlCollar(BustAdj, iLayerNum, LayerColor)
                    Case 4
                        ScallopedShawlCollar(BustAdj, iLayerNum, LayerColor)
                End Select

            ' The literal 42 is accepted alongside giNeck_Shelley.
            Case giNeck_Shelley, 42
                ShelleyNeckline(BustAdj, iLayerNum, LayerColor)
            Case giNeck_Band
                ' UClosure is overwritten in the shared style record, so every later reader of
                ' udtStyle.UClosure sees 13 once a band neckline has been drawn.
                udtStyle.UClosure = 13

                BandNeckline(FrontFinLength, BustAdj)
            Case giNeck_Sally
                SallyNeckline(BustAdj, iLayerNum, LayerColor)

        End Select

    End Sub

    ''' <summary>
    ''' Draws the jewel curve from the neck point to centre front and leaves its total length in
    ''' gdFNeckLength. FDarts 6 and 12 split the curve at a neck dart: a side part from NeckTop to
    ''' the turned neck point, and a CF part from CfNeckPt to the unturned NeckBottom position, with
    ''' the two lengths summed. FDarts 7 turns the whole curve, and on the paths that check for it a
    ''' sloper gets DrawArcMarkings instead of cut-line arcs.
    ''' </summary>
    Friend Sub DrawJewelNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draws neckline for jewel 
        Dim dpMid As New Point2d

        ' The module-level CfNeckPt and dart points are refetched, replacing whatever values a
        ' caller left in them.
        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case udtStyle.FDarts
            Case 6, 12
                NeckTop.X = gdpFNeckPt.X + 11 / 16
                NeckTop.Y = CfNeckPt.Y + 13 / 16
                ' dpP1, the side-curve control point, is a quarter inch from the neck point X and
                ' 1 3/4 inches past the CF neck Y.
                dpP1.X = gdpFNeckPt.X + 1 / 4
                dpP1.Y = CfNeckPt.Y + (7 / 4)
                Select Case udtStyle.FDarts
                    Case 6
                        ' Turning NeckBottom about FUDartPoint by SideDartAngle gives NeckTop, so
                        ' the gap between them is the dart opening at the neckline. dpP1 and the
                        ' neck point are turned by the same angle so that the side curve moves
                        ' with NeckTop.
                        NeckBottom.X = gdpFNeckPt.X + 11 / 16
                        NeckBottom.Y = CfNeckPt.Y + 13 / 16
                        LegLength = LineLength(FUDartPoint, NeckBottom)
                        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                        ' Dart legs are drawn only on the main body piece. TrueDartEnd takes both
                        ' dart ends, a CF point at X 0 and the dart point, and returns in dpMid
                        ' the point that both legs are drawn to.
                        If giComponentFlag = MainBodyPatternPiece Then
                            If udtStyle.FDarts = 6 Then
                                dpP0.X = 0
                                dpP0.Y = CfNeckPt.Y
                                TrueDartEnd(NeckTop, NeckBottom, dpP0, FUDartPoint, dpMid)
                                DrawDartLeg(NeckTop, dpMid)
                                DrawDartLeg(NeckBottom, dpMid)
                            End If
                        End If
                    Case 12
                        NeckBottom.X = gdpFNeckPt.X + 11 / 16
                        NeckBottom.Y = CfNeckPt.Y + 13 / 16
                        LegLength = LineLength(FUDartPoint, NeckBottom)
                        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                End Select
                Select Case udtStyle.FDarts
                    Case 12
                        ' The dart ends are published in gdpNeckTop and gdpNeckBottom, and unless
                        ' this piece is a facing the side arc goes on the lyUSFront layer.
                        gdpNeckTop.X = NeckTop.X
                        gdpNeckTop.Y = NeckTop.Y
                        gdpNeckBottom.X = NeckBottom.X
                        gdpNeckBottom.Y = NeckBottom.Y
                        If giComponentFlag <> FacingPatternPiece Then
                            gActiveCAD.SetLayer(-1, lyUSFront)
                            gActiveCAD.SetColor(-1, colUSFront)
                        End If
                        NeckTop.X = NeckTop.X
                        NeckTop.Y = NeckTop.Y
                        AddArcBP(NeckTop, dpP1, FNeckPt)
                        gdFNeckLength = LengthOfArc(NeckTop, dpP1, FNeckPt)
                        ' Layer and colour are forced to lyUFront afterwards, whatever layer the
                        ' caller chose.
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case Else
                        'marks above neck
                        NeckTop.X = NeckTop.X
                        NeckTop.Y = NeckTop.Y
                        ' A sloper gets the side arc as markings and other garments get it as a
                        ' cut line; its length starts gdFNeckLength in both cases.
                        If giGarmentType = gtSloper Then
                            DrawArcMarkings(NeckTop, dpP1, FNeckPt)
                        Else
                            AddArcBP(NeckTop, dpP1, FNeckPt)
                        End If
                        gdFNeckLength = LengthOfArc(NeckTop, dpP1, FNeckPt)
                End Select
                ' On a facing piece the CF part that follows is drawn on the facing layer.
                If giComponentFlag = FacingPatternPiece Then
                    gActiveCAD.SetLayer(-1, lyFacingFront)
                    gActiveCAD.SetColor(-1, colFacingFront)
                End If

                ' The CF part ends at the unturned NeckBottom position, rebuilt in dpP2 because
                ' dpP1 is reused as the control point, a quarter inch toward negative X at CF
                ' height. Its length is added, so side and CF arcs of 2.1 and 1.4 give
                ' gdFNeckLength 3.5.
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                dpP2.X = gdpFNeckPt.X + 11 / 16
                dpP2.Y = CfNeckPt.Y + 13 / 16
                If giGarmentType = gtSloper Then
                    DrawArcMarkings(CfNeckPt, dpP1, dpP2)
                Else
                    AddArcBP(CfNeckPt, dpP1, dpP2)
                End If
                gdFNeckLength = gdFNeckLength + LengthOfArc(CfNeckPt, dpP1, dpP2)
            Case 7
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, CfNeckPt)
                        LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                End Select
                ' With FDarts 7 the turned neck point is stored before drawing, and this arc is
                ' always a cut line, even for a sloper.
                gdpFNeckPt.X = FNeckPt.X
                gdpFNeckPt.Y = FNeckPt.Y
                AddArcBP(FNeckPt, dpP1, CfNeckPt)
                gdFNeckLength = LengthOfArc(FNeckPt, dpP1, CfNeckPt)

            Case Else
                ' Without a neck dart the whole curve is one arc from the neck point to CF, with a
                ' control point a quarter inch toward negative X at the CF neck height.
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                If giGarmentType = gtSloper Then
                    DrawArcMarkings(FNeckPt, dpP1, CfNeckPt)
                Else
                    AddArcBP(FNeckPt, dpP1, CfNeckPt)
                End If
                gdFNeckLength = LengthOfArc(FNeckPt, dpP1, CfNeckPt)
        End Select

        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub


    ''' <summary>
    ''' Draws a jewelled vee: a short curve from the neck point to dpP0, then a straight side from
    ''' dpP0 to the CF neck point. dpP0 is one inch from CF at Cf − 1/2, plus the width and height
    ''' offsets; for example, Cf 15 with zero offsets gives (-1, 14.5). Only the curve's length goes
    ''' to gdFNeckLength.
    ''' </summary>
    Friend Sub DrawJeweledVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight
        dpP1.X = FNeckPt.X
        ' The curve's control point has the neck point's X and a Y a quarter inch less, which bows
        ' the curve.
        dpP1.Y = FNeckPt.Y - (1 / 4)
        AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LengthOfArc(dpP0, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                ' Armhole patterns and undarted fronts get a plain line to CF. Other patterns take
                ' either the flare branch or the centre-front branch with seam-allowance corners.
                If giGarmentType = PatternArmhole Or udtStyle.FDarts = giDartType_None Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight
                    AddLineBP(dpP0, CfNeckPt)
                Else
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight
                    If gbFlareCf = True Then
                        AddLineBP(dpP0, CfNeckPt)
                    Else
                        DrawCF(dpP0, CfNeckPt)
                        ' The seam-allowance corners are built only when SeamAll > 0. P0 and P1
                        ' are found SeamAll in from each end of the CF line and then offset by
                        ' SeamAll at gdRAngle, giving the seam line beside it.
                        If udtSetting.SeamAll > 0 Then
                            'left top seam allowance
                            Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                            'right top seam allowance
                            Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            'marks above fin length are extensions
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = 0
                            ' Int1 is where the offset line P0–P1 meets the vertical line X =
                            ' FExtension, so the hem seam stops at the extension edge.
                            FindInt(P0, P1, dpP0, dpP1, Int1)
                            'draws hem seam on left if below fin length
                            DrawHemlineSeam(P0, Int1)
                            'draws hem seam on right if below fin length
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            DrawCF(dpP0, Int1)

                            'left bottom seam allowance
                            Locate(P0, P1, -udtSetting.SeamAll, P1)
                            DrawHemlineSeam(P1, P0)
                            'right bottom seam allowance
                            LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            DrawHemlineSeam(P0, P1)
                        End If
                    End If
                End If

            ' With any closure the CF side is a plain line from dpP0 to the CF neck point, with no
            ' seam-allowance marks.
            Case Else
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf - 1 / 2 + udtSetting.FNeckHeight
                AddLineBP(dpP0, CfNeckPt)
        End Select

        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    ''' <summary>
    ''' Draws a scoop: an arc from the CF neck point to the scoop point dpScoopPt plus a straight
    ''' line from the neck point to dpScoopPt, with gdFNeckLength the sum of both. dpScoopPt is
    ''' 11/16 in X from the neck point and 1 13/16 past the CF neck Y, plus offsets; for example,
    ''' neck X -3 with zero offsets gives X -2.3125. The right-hand piece is a mirrored copy that
    ''' skips dart handling and sets neither gdFNeckLength nor gdpFNeckPt.
    ''' </summary>
    Friend Sub DrawScoopNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draw scoop neckline for front of garment
        Dim dpTemp1 As New Point2d 'used as temporary point
        Dim dpScoopPt As New Point2d
        Dim dpTemp2 As New Point2d 'used as temporary point
        Dim dpTemp3 As New Point2d 'used as temporary point
        GetCfNeckPoint(CfNeckPt)

        If giFBodySide = PatternRight Then
            ' The right-hand points are mirrored across X = 0, and the scoop point is offset
            ' toward negative X from the mirrored neck point.
            dpP0.X = -FNeckPt.X
            dpP0.Y = FNeckPt.Y
            dpP1.X = CfNeckPt.X + 1 / 4
            dpP1.Y = CfNeckPt.Y
            dpScoopPt.X = (dpP0.X - (11 / 16)) - udtSetting.FNeckWidth
            dpScoopPt.Y = (CfNeckPt.Y + (1 + 13 / 16)) + udtSetting.FNeckHeight
            AddLineBP(dpP0, dpScoopPt)
            AddArcBP(CfNeckPt, dpP1, dpScoopPt)
        Else

            dpP1.X = -1 / 4
            dpP1.Y = CfNeckPt.Y
            dpScoopPt.X = (FNeckPt.X + 11 / 16) + udtSetting.FNeckWidth
            dpScoopPt.Y = (CfNeckPt.Y + (1 + 13 / 16)) + udtSetting.FNeckHeight

            Select Case udtStyle.FDarts
                Case 7
                    LegLength = LineLength(FUDartPoint, CfNeckPt)
                    LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                    LegLength = LineLength(FUDartPoint, dpP1)
                    LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                    LegLength = LineLength(FUDartPoint, dpScoopPt)
                    LinePt(FUDartPoint, dpScoopPt, LegLength, SideDartAngle, dpScoopPt)

            End Select
            AddArcBP(CfNeckPt, dpP1, dpScoopPt)
            gdFNeckLength = LengthOfArc(CfNeckPt, dpP1, dpScoopPt)
            ' An inverted U adds a corner dpTemp3, one inch toward negative X from the scoop point
            ' (offset again by width and height), and draws neck to corner to scoop point. Both
            ' segment lengths are added, and the early exit means this style never gets the
            ' neck-dart handling below.
            If udtStyle.FNeckline = giNeck_InvertedU Then
                dpTemp3.X = dpScoopPt.X - 1 + udtSetting.FNeckWidth
                dpTemp3.Y = dpScoopPt.Y + udtSetting.FNeckHeight
                AddLineBP(FNeckPt, dpTemp3)
                AddLineBP(dpTemp3, dpScoopPt)
                gdpFNeckPt.X = FNeckPt.X
                gdpFNeckPt.Y = FNeckPt.Y
                gdFNeckLength = gdFNeckLength + LineLength(FNeckPt, dpTemp3) + LineLength(dpTemp3, dpScoopPt)
                Exit Sub
            End If
            Select Case udtStyle.FDarts
                ' With FDarts 6 the neck point is turned, and a turned copy of the scoop point
                ' goes into dpTemp1. The gap between dpTemp1 and dpScoopPt is the dart opening:
                ' the shoulder line runs to dpTemp1 while the arc stays at the unturned dpScoopPt.
                Case 6

                    LegLength = LineLength(FUDartPoint, FNeckPt)
                    LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                    LegLength = LineLength(FUDartPoint, dpScoopPt)
                    LinePt(FUDartPoint, dpScoopPt, LegLength, SideDartAngle, dpTemp1)
                    If giComponentFlag = MainBodyPatternPiece Then
                        ' TrueDartEnd writes its result into the FUDartPoint parameter, so the
                        ' dart legs below run to that returned point rather than to the dart point
                        ' passed in.
                        TrueDartEnd(dpTemp1, dpScoopPt, CfNeckPt, FUDartPoint, FUDartPoint)
                        Select Case udtStyle.FDartShape
                            ' For dart shape 2 each leg bends through a control point: start at
                            ' the leg's midpoint, turn toward the dart point by -gdRAngle for the
                            ' dpTemp1 leg or +gdRAngle for the dpScoopPt leg, then take the point
                            ' a quarter inch from the midpoint.
                            Case 2

                                LocateMid(FUDartPoint, dpTemp1, dpTemp2)
                                LegLength = LineLength(FUDartPoint, dpTemp2)
                                LinePt(dpTemp2, FUDartPoint, LegLength, -gdRAngle, dpP2)
                                Locate(dpTemp2, dpP2, 1 / 4, dpP2)
                                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, dpTemp1)

                                LocateMid(FUDartPoint, dpScoopPt, dpTemp2)
                                LegLength = LineLength(FUDartPoint, dpTemp2)
                                LinePt(dpTemp2, FUDartPoint, LegLength, gdRAngle, dpP2)
                                Locate(dpTemp2, dpP2, 1 / 4, dpP2)
                                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, dpScoopPt)
                            Case Else
                                DrawDartLeg(dpTemp1, FUDartPoint)
                                DrawDartLeg(dpScoopPt, FUDartPoint)
                        End Select
                    End If
                    AddLineBP(FNeckPt, dpTemp1)
                Case 7
                    ' Only the neck point is turned here, because the CF point, control point and
                    ' scoop point were already turned before the arc was drawn.
                    LegLength = LineLength(FUDartPoint, FNeckPt)
                    LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                    AddLineBP(FNeckPt, dpScoopPt)


                Case Else
                    AddLineBP(FNeckPt, dpScoopPt)
            End Select
            gdpFNeckPt.X = FNeckPt.X
            gdpFNeckPt.Y = FNeckPt.Y
            ' The straight side's length is added to the arc length measured above.
            gdFNeckLength = gdFNeckLength + LineLength(FNeckPt, dpScoopPt)
        End If

    End Sub

    ''' <summary>
    ''' Draws a straight vee between the neck point and centre front, and sets gdFNeckLength to the
    ''' length of the vee line. With no closure the CF end is at X = FExtension on the CF neck
    ''' height. A flared CF gets a plain line; a darted, non-armhole pattern gets the line as
    ''' markings plus seam-allowance hem corners; other patterns get a plain line. With a closure
    ''' the line runs straight to the CF neck point.
    ''' </summary>
    Friend Sub DrawVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                        '''''' draws the marking instead of the seam so that neckline will match up when stitched
                End Select

                If gbFlareCf = True Then
                    AddLineBP(dpP0, FNeckPt)
                Else
                    ' A style named "Twist" skips this whole block, so on this path nothing is
                    ' drawn and gdFNeckLength keeps its earlier value.
                    If udtStyleText.UStyle <> "Twist" Then
                        If udtStyle.FDarts <> giDartType_None And giGarmentType <> PatternArmhole Then
                            DrawMarkings(dpP0, FNeckPt)
                        Else
                            'neckline follows
                            AddLineBP(dpP0, FNeckPt)
                        End If
                        gdFNeckLength = LineLength(dpP0, FNeckPt)
                        If udtSetting.SeamAll > 0 And udtStyle.FDarts <> giDartType_None And giGarmentType <> PatternArmhole Then

                            'left side seam allowance
                            Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            'right side seam allowance
                            Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                            'marks above fin length are extensions
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = 0
                            ' Int1, where the seam line meets the vertical at X = FExtension, is
                            ' where the left hem seam stops and the CF line ends.
                            FindInt(P0, P1, dpP0, dpP1, Int1)

                            'draws hem seam on left if below fin length
                            DrawHemlineSeam(P1, Int1)
                            'draws hem seam on right if below fin length
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            DrawCF(dpP0, Int1)
                            'left bottom seam allowance
                            Locate(P1, P0, -udtSetting.SeamAll, P0)
                            DrawHemlineSeam(P1, P0)
                            'right bottom seam allowance
                            LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            DrawHemlineSeam(P0, P1)
                        End If

                    End If
                End If

            Case Else
                Select Case udtStyle.FDarts
                    Case 7
                        ' With a closure the neck point and CF neck point are both turned for
                        ' FDarts 7, then joined directly.
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                        LegLength = LineLength(FUDartPoint, CfNeckPt)
                        LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                End Select
                AddLineBP(CfNeckPt, FNeckPt)

                gdFNeckLength = LineLength(CfNeckPt, FNeckPt)
        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    ''' <summary>
    ''' Works like DrawVeeNeckline, but the vee is an arc from the CF end to the neck point. Its
    ''' control point is a quarter inch toward negative X and a quarter inch more in Y than the CF
    ''' end, plus the width and height offsets; for example, a CF end at (1, 12) with zero offsets
    ''' gives (0.75, 12.25).
    ''' </summary>
    Friend Sub DrawCurvedVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)

        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                End Select

                If gbFlareCf = True Then
                    dpP1.X = dpP0.X - (1 / 4) + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + (1 / 4) + udtSetting.FNeckHeight
                    AddArcBP(dpP0, dpP1, FNeckPt)
                Else
                    dpP1.X = dpP0.X - (1 / 4) + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + (1 / 4) + udtSetting.FNeckHeight
                    ' The arc length is measured before the branch below, so gdFNeckLength holds
                    ' it whether the arc is drawn as a cut line or as markings.
                    gdFNeckLength = LengthOfArc(dpP0, dpP1, FNeckPt)

                    If udtStyle.FDarts = giDartType_None Or giGarmentType = PatternArmhole Then
                        AddArcBP(dpP0, dpP1, FNeckPt)
                    Else

                        DrawArcMarkings(dpP0, dpP1, FNeckPt)
                        If udtSetting.SeamAll > 0 And udtStyle.FDarts <> giDartType_None And giGarmentType <> PatternArmhole Then
                            dpP1.X = dpP0.X - (1 / 4) + udtSetting.FNeckWidth
                            dpP1.Y = dpP0.Y + (1 / 4) + udtSetting.FNeckHeight

                            ' P2 is 3 inches along the arc from the CF end and P3 is SeamAll less;
                            ' for example, SeamAll 0.625 puts P3 at 2.375. P2 then becomes the
                            ' point SeamAll off the arc at that spot and serves as the middle
                            ' point of the seam-allowance curve.
                            LocatePtArc(dpP0, dpP1, FNeckPt, 3, P2)
                            LocatePtArc(dpP0, dpP1, FNeckPt, 3 - udtSetting.SeamAll, P3)
                            LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P2)

                            'left top seam allowance
                            Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            'right top seam allowance
                            Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                            ' Int1 is placed directly at the extension X, SeamAll past the CF neck
                            ' Y, and the seam curve runs from P1 through P2 to Int1.
                            Int1.X = FExtension
                            Int1.Y = CfNeckPt.Y + udtSetting.SeamAll
                            DrawHemlineSeamCurve(P1, P2, Int1)
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            DrawCF(dpP0, Int1)


                            'left bottom seam allowance
                            Locate(P1, P0, -udtSetting.SeamAll, P0)
                            DrawHemlineSeam(P1, P0)
                            'right bottom seam allowance
                            LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            DrawHemlineSeam(P0, P1)
                        End If

                    End If
                End If

            Case Else
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, CfNeckPt)
                        LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                        LegLength = LineLength(FUDartPoint, FNeckPt)
                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                        dpP1.X = 0
                        dpP1.Y = CfNeckPt.Y
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP0)

                End Select

                'neckband curvature
                dpP1.X = (CfNeckPt.X) - (1 / 4) + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + (1 / 4) + udtSetting.FNeckHeight
                AddArcBP(CfNeckPt, dpP1, FNeckPt)
                gdFNeckLength = LengthOfArc(CfNeckPt, dpP1, FNeckPt)
                ' Closure codes 3 and 4 also get a line from the CF neck point out to the
                ' extension X.
                Select Case udtStyle.UClosure
                    Case 3, 4
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y
                        AddLineBP(CfNeckPt, dpP1)
                End Select
        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a sweetheart: a straight line from the neck point to dpBack, then an arc from dpBack
    ''' to the CF neck point. dpBack is half an inch in X from the neck point at Cf − FNeckDepth + 1
    ''' + 2·BustAdj, plus offsets; for example, Cf 15, FNeckDepth 4 and BustAdj 0.25 give Y 12.5.
    ''' With no closure on a darted, non-armhole pattern both parts become hemline marks with an
    ''' optional seam line. It writes gdpFNeckPt but not gdFNeckLength.
    ''' </summary>
    Friend Sub DrawSweetHeartNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        Dim dpCfNeckPnt As New Point2d
        Dim dpBack As New Point2d
        Dim ptOffset As New Point2d
        Dim PatternType As Long = -1
        Dim dpSeam As New Point2d
        Dim dpSeam2a As New Point2d

        'finds the center front neck point
        GetCfNeckPoint(dpCfNeckPnt)
        'finds the top of the arc at center
        dpBack.X = gdpFNeckPt.X + (1 / 2)
        dpBack.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1
        dpBack.X = dpBack.X + udtSetting.FNeckWidth
        dpBack.Y = dpBack.Y + (BustAdj * 2) + udtSetting.FNeckHeight

        Select Case udtStyle.FDarts
            Case 7
                'rotates the points to follow the dart location
                LegLength = LineLength(FUDartPoint, FNeckPt)
                LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LineLength(FUDartPoint, dpBack)
                LinePt(FUDartPoint, dpBack, LegLength, SideDartAngle, dpBack)
        End Select

        'draws a line from the side seam to the center shoulder
        If udtStyle.UClosure = giClosure_None Or udtStyle.UClosure = giClosure_NoneWithLine Then
            If udtStyle.FDarts = giDartType_None Or giGarmentType = PatternArmhole Then
                AddLineBP(FNeckPt, dpBack)
            Else


                DrawHemline(FNeckPt, dpBack)
            End If
        Else
            AddLineBP(FNeckPt, dpBack)
        End If

        ' ptOffset (0, 20) and PatternType -1 are only passed through to FindArcInt below.
        ptOffset.X = 0
        ptOffset.Y = 20
        'draws the arc of the sweetheart receiving a temporary point
        Select Case udtStyle.FDarts
            Case 7
                'rotates the dip of the sweetheart if there is a neck dart
                Locate(dpBack, FNeckPt, 1 / 4, P1)
                LinePt(dpBack, P1, 1 / 4, -gdRAngle, P1)
                LegLength = LineLength(FUDartPoint, dpCfNeckPnt)
                LinePt(FUDartPoint, dpCfNeckPnt, LegLength, SideDartAngle, dpCfNeckPnt)
            Case Else
                P1.X = dpBack.X + (1 / 4)
                P1.Y = dpBack.Y
        End Select


        If udtStyle.UClosure = giClosure_None Or udtStyle.UClosure = giClosure_NoneWithLine Then
            If udtStyle.FDarts = giDartType_None Or giGarmentType = PatternArmhole Then
                AddArcBP(dpBack, P1, dpCfNeckPnt)
            Else

                DrawHemlineCurve(dpBack, P1, dpCfNeckPnt)


            End If
        Else
            AddArcBP(dpBack, P1, dpCfNeckPnt)
        End If


        If udtStyle.UClosure = giClosure_None Or udtStyle.UClosure = giClosure_NoneWithLine Then
            If udtSetting.SeamAll > 0 And udtStyle.FDarts <> giDartType_None And giGarmentType <> PatternArmhole Then


                ' dpSeam2a starts as the point SeamAll off the arc near CF, and dpBack is replaced
                ' by its own seam offset, so dpBack means the seam corner from here on. P1 is
                ' rebuilt from the new dpBack before FindArcInt recomputes dpSeam2a from these
                ' points.
                LocatePtArc(dpCfNeckPnt, P1, dpBack, udtSetting.SeamAll, P0)
                LinePt(dpCfNeckPnt, P0, udtSetting.SeamAll, -gdRAngle, dpSeam2a)

                Locate(dpBack, FNeckPt, udtSetting.SeamAll, P0)
                LinePt(P0, dpBack, udtSetting.SeamAll, gdRAngle, dpBack)

                Locate(FNeckPt, dpBack, udtSetting.SeamAll, P1)
                LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, dpSeam)
                P1.X = dpBack.X + (1 / 4)
                P1.Y = dpBack.Y
                FindArcInt(ptOffset, dpCfNeckPnt, dpSeam2a, P1, dpBack, Int1, dpSeam2a, PatternType)

                DrawHemlineSeam(dpSeam, dpBack)
                DrawHemlineSeamCurve(dpBack, P1, dpSeam2a)
                DrawCF(dpCfNeckPnt, dpSeam2a)

                ' The last mark is a short hem seam from dpSeam to a point SeamAll beyond the neck
                ' point, on the side away from dpBack.
                Locate(FNeckPt, dpBack, -udtSetting.SeamAll, P0)
                DrawHemlineSeam(dpSeam, P0)
            End If
        End If
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a square neckline as two lines meeting at a corner dpP1. The corner is one inch from
    ''' the neck point X (plus FNeckWidth) at the CF neck height (plus FNeckHeight); for example,
    ''' neck X -3 gives corner X -2. The lines run from the neck point to the corner and from the CF
    ''' point at X 0 to the corner, and gdFNeckLength holds only the first line's length.
    ''' </summary>
    Friend Sub DrawSquareNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        GetCfNeckPoint(CfNeckPt)
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, FNeckPt)
                LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        AddLineBP(FNeckPt, dpP1)
        gdFNeckLength = LineLength(FNeckPt, dpP1)
        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        ' The corner is rebuilt from its offsets because the first FDarts-7 block already turned
        ' dpP1; turning that result again would double the angle.
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        AddLineBP(dpP0, dpP1)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' Draws a vee boat: an arc from dpP0 through dpP1 to gdpFNeckPt, then a straight line from
    ''' dpP0 to the CF neck point. dpP0 is one inch and dpP1 1.25 inches from CF, at Cf + 1/2 +
    ''' 2·BustAdj plus offsets; for example, Cf 15 and BustAdj 0.25 give Y 16. The arc ends at the
    ''' global neck point, which is turned in place for FDarts 7, and gdpFNeckPt is set from FNeckPt
    ''' only at the end.
    ''' </summary>
    Friend Sub DrawVeeBoatNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draws a Vee Boat neckline
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
        dpP1.X = -1.25 + udtSetting.FNeckWidth
        dpP1.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                LegLength = LineLength(FUDartPoint, gdpFNeckPt)
                LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
        End Select
        AddArcBP(dpP0, dpP1, gdpFNeckPt)

        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                ' dpP0 is rebuilt in every branch because the arc block turned it; each branch
                ' turns it and the CF point again before drawing the CF side, and the closure
                ' handling matches DrawJeweledVeeNeckline.
                If giGarmentType = PatternArmhole Or udtStyle.FDarts = giDartType_None Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
                    Select Case udtStyle.FDarts
                        Case 7
                            LegLength = LineLength(FUDartPoint, dpP0)
                            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                            LegLength = LineLength(FUDartPoint, CfNeckPt)
                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                    End Select
                    AddLineBP(dpP0, CfNeckPt)
                Else
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
                    Select Case udtStyle.FDarts
                        Case 7
                            LegLength = LineLength(FUDartPoint, dpP0)
                            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                            LegLength = LineLength(FUDartPoint, CfNeckPt)
                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                    End Select
                    If gbFlareCf = True Then
                        AddLineBP(dpP0, CfNeckPt)
                    Else
                        DrawCF(dpP0, CfNeckPt)
                        If udtSetting.SeamAll > 0 Then
                            'left top seam allowance
                            Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                            'right top seam allowance
                            Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            'marks above fin length are extensions
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension
                            dpP1.Y = 0
                            FindInt(P0, P1, dpP0, dpP1, Int1)
                            'draws hem seam on left if below fin length
                            DrawHemlineSeam(P0, Int1)
                            'draws hem seam on right if below fin length
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            DrawCF(dpP0, Int1)

                            'left bottom seam allowance
                            Locate(P0, P1, -udtSetting.SeamAll, P1)
                            DrawHemlineSeam(P1, P0)
                            'right bottom seam allowance
                            LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            DrawHemlineSeam(P0, P1)
                        End If
                    End If
                End If

            Case Else
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
                Select Case udtStyle.FDarts
                    Case 7
                        LegLength = LineLength(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LineLength(FUDartPoint, CfNeckPt)
                        LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                End Select

                AddLineBP(dpP0, CfNeckPt)

        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a Taj neckline as two arcs meeting at CenterBottom: one from CenterBottom to the neck
    ''' point and one from the CF neck point to CenterBottom, with gdFNeckLength their summed
    ''' length. CenterBottom is 3/4 inch in X from the neck point and halfway in Y between the neck
    ''' point and the CF neck point, plus offsets; for example, neck Y 16 and CF Y 12 give 14. This
    ''' style has no FDarts-7 turning.
    ''' </summary>
    Friend Sub DrawTajNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' This local CenterBottom hides the module field of the same name, so the module field
        ' keeps its value.
        Dim CenterBottom As Point2d
        Dim dpCfNeckPnt As New Point2d
        Dim ptOffset As New Point2d
        Dim PatternType As Long = -1
        Dim dpSeam As New Point2d
        Dim dpSeam2 As New Point2d

        'finds the center front neck point
        GetCfNeckPoint(dpCfNeckPnt)
        ptOffset.X = 0
        ptOffset.Y = 20
        CenterBottom.X = (gdpFNeckPt.X + (3 / 4)) + udtSetting.FNeckWidth
        CenterBottom.Y = (FNeckPt.Y - ((FNeckPt.Y - dpCfNeckPnt.Y) / 2)) + udtSetting.FNeckHeight

        ' The side arc's control point is half an inch in X from the neck point and a quarter inch
        ' past CenterBottom in Y.
        dpP1.X = gdpFNeckPt.X + (1 / 2)
        dpP1.Y = CenterBottom.Y + (1 / 4)
        AddArcBP(CenterBottom, dpP1, FNeckPt)

        gdFNeckLength = LengthOfArc(CenterBottom, dpP1, FNeckPt)

        P1.X = 0
        P1.Y = dpCfNeckPnt.Y + (1 / 4)
        ' With no closure on a pattern that is not an armhole pattern, the CF arc is drawn as a
        ' hemline curve; otherwise it is drawn as a cut-line arc.
        If udtStyle.UClosure = giClosure_None Or udtStyle.UClosure = giClosure_NoneWithLine Then
            If giGarmentType = PatternArmhole Then
                AddArcBP(dpCfNeckPnt, P1, CenterBottom)
            Else

                DrawHemlineCurve(dpCfNeckPnt, P1, CenterBottom)
            End If
        Else
            AddArcBP(dpCfNeckPnt, P1, CenterBottom)
        End If

        gdFNeckLength = gdFNeckLength + LengthOfArc(dpCfNeckPnt, P1, CenterBottom)
        If udtStyle.UClosure = giClosure_None Or udtStyle.UClosure = giClosure_NoneWithLine Then
            If udtSetting.SeamAll > 0 And giGarmentType <> PatternArmhole Then
                'Locates the the center of the arc
                LocatePtArc(dpCfNeckPnt, P1, CenterBottom, udtSetting.SeamAll, P0)
                LinePt(dpCfNeckPnt, P0, udtSetting.SeamAll, -gdRAngle, dpSeam)
                LocatePtArc(CenterBottom, P1, dpCfNeckPnt, udtSetting.SeamAll, P0)
                LinePt(CenterBottom, P0, udtSetting.SeamAll, gdRAngle, dpSeam2)


                LocatePtArc(dpCfNeckPnt, P1, CenterBottom, udtSetting.SeamAll, P0)
                LinePt(P0, dpCfNeckPnt, udtSetting.SeamAll, gdRAngle, P1)


                FindArcInt(ptOffset, dpCfNeckPnt, dpSeam, P1, CenterBottom, Int1, dpSeam, PatternType)
                LocatePtArc(dpSeam2, dpSeam, P1, udtSetting.SeamAll, Int1)

                DrawHemlineSeamCurve(dpSeam2, Int1, dpSeam)
                DrawCF(dpCfNeckPnt, dpSeam)
            End If
        End If

        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a boat neck as one arc from the given CF point to gdpFNeckPt, bowed through a control
    ''' point a quarter inch toward negative X at the CF height, plus offsets. For FDarts 7 the CF
    ''' point, control point and gdpFNeckPt are turned first. The FNeckPt argument is only copied
    ''' into gdpFNeckPt at the end, and gdFNeckLength is not set.
    ''' </summary>
    Friend Sub DrawBoatNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draws nesketline for the boat neckline
        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight

        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, CfNeckPt)
                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                LegLength = LineLength(FUDartPoint, gdpFNeckPt)
                LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)
            Case Else
                AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)
        End Select

        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a triangle opening at centre front. A short arc joins dpFNeck (X 0, Cf + 2·BustAdj −
    ''' 1/2) to the neck point, a CF segment joins dpFNeck to dpButtonLine, and two lines from
    ''' dpButtonLine and CfNeckPt meet at a point 3 inches toward negative X at the CF neck height.
    ''' The three key points get circle marks, and with a closure DrawTriangleNeckButtonExtension
    ''' adds the button extension.
    ''' </summary>
    Friend Sub DrawTriangleNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        'Draws the triangle neckline
        Dim dpFNeck As New Point2d
        Dim dpButtonLine As New Point2d

        GetCfNeckPoint(CfNeckPt)

        ' The CF neck point is clamped. If Cf − FNeckDepth falls below FrontFinLength it moves to
        ' FrontFinLength + 1; otherwise a depth under 3 puts it at Cf − 3. For example, Cf 15 and
        ' depth 2 give 13: with FrontFinLength 14 the point goes to 15, and with FrontFinLength 12
        ' it goes to 12.
        If udtMeas.Cf - udtSetting.FNeckDepth < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpFNeck.X = 0
        dpFNeck.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpButtonLine.X = CfNeckPt.X
        ' dpButtonLine is ButtonWidth + 1 from dpFNeck in Y; for example, Cf 15, BustAdj 0.25 and
        ' ButtonWidth 1 put dpFNeck at Y 15 and the button line at Y 13.
        dpButtonLine.Y = (udtMeas.Cf - (1 / 2) + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)

        'adds marking for over shoulder dart
        dpP1.X = dpFNeck.X - (1 / 4)
        dpP1.Y = dpFNeck.Y
        ' The arc's control point is a quarter inch toward negative X from dpFNeck, and its length
        ' becomes gdFNeckLength.
        AddArcBP(dpFNeck, dpP1, FNeckPt)
        gdFNeckLength = LengthOfArc(dpFNeck, dpP1, FNeckPt)

        ' Without a closure the CF segment is a cut line; with any closure it is drawn with
        ' DrawCF.
        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                AddLineBP(dpFNeck, dpButtonLine)
            Case Else
                DrawCF(dpFNeck, dpButtonLine)
        End Select

        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpButtonLine, dpP1)
        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)


        CircleMarking(dpFNeck)
        CircleMarking(dpButtonLine)
        CircleMarking(CfNeckPt)

        If udtStyle.UClosure <> giClosure_None And udtStyle.UClosure <> giClosure_NoneWithLine Then
            DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same setup and depth clamp as DrawTriangleNeckline. The opening is instead an arc
    ''' from dpButtonLine to CfNeckPt, through a control point a quarter inch toward negative X and
    ''' a quarter inch past the CF neck Y.
    ''' </summary>
    Friend Sub DrawKeyholeNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        'Draws the Keyhole neckline
        Dim dpFNeck As New Point2d
        Dim dpButtonLine As New Point2d

        GetCfNeckPoint(CfNeckPt)

        If udtMeas.Cf - udtSetting.FNeckDepth < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpFNeck.X = 0
        dpFNeck.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpButtonLine.X = CfNeckPt.X
        dpButtonLine.Y = (udtMeas.Cf - (1 / 2) + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)

        'adds marking for over shoulder dart
        dpP1.X = dpFNeck.X - (1 / 4)
        dpP1.Y = dpFNeck.Y
        AddArcBP(dpFNeck, dpP1, FNeckPt)
        gdFNeckLength = LengthOfArc(dpFNeck, dpP1, FNeckPt)

        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                AddLineBP(dpFNeck, dpButtonLine)
            Case Else
                DrawCF(dpFNeck, dpButtonLine)
        End Select

        dpP1.X = -1 / 4
        dpP1.Y = CfNeckPt.Y + (1 / 4)
        AddArcBP(dpButtonLine, dpP1, CfNeckPt)


        CircleMarking(dpFNeck)
        CircleMarking(dpButtonLine)
        CircleMarking(CfNeckPt)

        If udtStyle.UClosure <> giClosure_None And udtStyle.UClosure <> giClosure_NoneWithLine Then
            DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same setup and depth clamp as DrawTriangleNeckline, but the two lines from
    ''' dpButtonLine and CfNeckPt meet at a diamond point offset from CF, so the opening has four
    ''' sides.
    ''' </summary>
    Friend Sub DrawDiamondNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        'Draws the Diamond neckline
        Dim dpFNeck As New Point2d
        Dim dpButtonLine As New Point2d
        Dim dY As Double = 0

        GetCfNeckPoint(CfNeckPt)

        If udtMeas.Cf - udtSetting.FNeckDepth < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpFNeck.X = 0
        dpFNeck.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpButtonLine.X = CfNeckPt.X
        dpButtonLine.Y = (udtMeas.Cf - (1 / 2) + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)

        'adds marking for over shoulder dart
        dpP1.X = dpFNeck.X - (1 / 4)
        dpP1.Y = dpFNeck.Y
        AddArcBP(dpFNeck, dpP1, FNeckPt)
        gdFNeckLength = LengthOfArc(dpFNeck, dpP1, FNeckPt)

        Select Case udtStyle.UClosure
            Case giClosure_None, giClosure_NoneWithLine
                AddLineBP(dpFNeck, dpButtonLine)
            Case Else
                DrawCF(dpFNeck, dpButtonLine)
        End Select

        ' The diamond point is 3 inches toward negative X from CF (plus FNeckWidth) and halfway in
        ' Y between CfNeckPt and dpButtonLine (plus FNeckHeight); for example, button line Y 13
        ' and CF Y 11 give dY 1 and a point at Y 12.
        dY = (dpButtonLine.Y - CfNeckPt.Y) / 2
        dpP1.X = CfNeckPt.X - 3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + dY + udtSetting.FNeckHeight
        AddLineBP(dpButtonLine, dpP1)

        dpP1.X = CfNeckPt.X - 3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + dY + udtSetting.FNeckHeight
        AddLineBP(CfNeckPt, dpP1)


        CircleMarking(dpFNeck)
        CircleMarking(dpButtonLine)
        CircleMarking(CfNeckPt)

        If udtStyle.UClosure <> giClosure_None And udtStyle.UClosure <> giClosure_NoneWithLine Then
            DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    ''' <summary>
    ''' Draws the button extension beside a triangle, keyhole or diamond opening, but only for
    ''' closure codes 2 and 3; other codes draw nothing. dLength is the extension width, half the
    ''' button width plus Flat; for example, ButtonWidth 1 gives Flat 0.5 and dLength 1.0.
    ''' </summary>
    Friend Sub DrawTriangleNeckButtonExtension(ByVal CfNeckPt As Point2d, ByVal BustAdj As Double)
        Dim Flat As Double = 0
        Dim dLength As Double = 0 'length of the flat depending of width of swatch

        If udtSetting.ButtonWidth < 0.75 Then Flat = 1 / 4
        If udtSetting.ButtonWidth >= 0.75 Then Flat = 1 / 2
        ' For code 3 dLength is set before the first line. For code 2 it is still 0 there, so that
        ' line ends at X 0 and the width applies only from the next line on.
        If udtStyle.UClosure = 3 Then dLength = (udtSetting.ButtonWidth / 2) + Flat
        Select Case udtStyle.UClosure
            Case 2, 3

                dpP1.X = dLength
                dpP1.Y = CfNeckPt.Y
                AddLineBP(CfNeckPt, dpP1)
                'continues cf to top of first button
                If udtStyle.UClosure = 2 Then dLength = (udtSetting.ButtonWidth / 2) + Flat
                ' The extension is a rectangle between X 0 and dLength, spanning Y from Cf +
                ' 2·BustAdj − 1/2 to Cf + 2·BustAdj − (ButtonWidth + 1), which matches the dpFNeck
                ' and dpButtonLine heights used by the callers.
                dpP0.X = dLength
                dpP0.Y = (udtMeas.Cf + (BustAdj * 2)) - (1 / 2)
                dpP1.X = dLength
                dpP1.Y = (udtMeas.Cf + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = (udtMeas.Cf + (BustAdj * 2)) - (1 / 2)
                dpP1.X = dLength
                dpP1.Y = (udtMeas.Cf + (BustAdj * 2)) - (1 / 2)
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = (udtMeas.Cf + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)
                dpP1.X = dLength
                dpP1.Y = (udtMeas.Cf + (BustAdj * 2)) - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)

                ' The buttonhole mark is centred between those two heights: with ButtonWidth 1 its
                ' Y offset is (1 + 1.5) / 2 = 1.25, midway between 0.5 and 2. It runs from X 1/8
                ' toward negative X for ButtonWidth + 1/8.
                dpP0.X = (1 / 8)
                dpP0.Y = (udtMeas.Cf + (BustAdj * 2)) - ((udtSetting.ButtonWidth + 3 / 2) / 2)
                dpP1.X = dpP0.X - (udtSetting.ButtonWidth + (1 / 8))
                dpP1.Y = dpP0.Y
                DrawMarkings(dpP0, dpP1)
                ' A quarter-inch cross mark at X 1/8 is centred on the buttonhole line: it starts
                ' 1/8 past it and runs 1/4 back.
                dpP0.Y = dpP0.Y + (1 / 8)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y - (1 / 4)
                DrawMarkings(dpP0, dpP1)

                If udtStyle.UClosure = 2 Then
                    dLength = 0
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Draws a stepped neckline as a staircase of horizontal and vertical lines from the neck point
    ''' to centre front, with steps at 30% and 67% of the neck's X and Y spans. For FDarts 7 each
    ''' segment's ends are turned about FUDartPoint before drawing. gdFNeckLength is not set here.
    ''' </summary>
    Friend Sub DrawSteppedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draw Stepped neckline for front of garment
        Dim BNeckY As Double = 0
        Dim FNeckX As Double = 0

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' BNeckY is the Y span from the CF neck point to the neck point and FNeckX is the neck
        ' point's distance from CF. For example, neck (-3, 16) and CF Y 12 give 4 and 3, so the
        ' steps fall at Y 14.8 and 13.32 and at X -2.1 and -0.99.
        BNeckY = gdpFNeckPt.Y - CfNeckPt.Y
        FNeckX = Math.Abs(gdpFNeckPt.X)
        'first step up

        dpP1.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        ' The first step is vertical when FNeckWidth is 0: it keeps the neck point X and moves 30%
        ' of BNeckY toward the CF neck Y.
        dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, FNeckPt)
                LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(FNeckPt, dpP1)

        'second step up
        dpP0.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
        dpP1.X = gdpFNeckPt.X + (FNeckX * 0.3)
        dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(dpP0, dpP1)
        dpP0.X = gdpFNeckPt.X + (FNeckX * 0.3)
        dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
        dpP1.X = gdpFNeckPt.X + (FNeckX * 0.3)
        dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(dpP0, dpP1)

        'third step up
        dpP0.X = gdpFNeckPt.X + (FNeckX * 0.3)
        dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
        dpP1.X = gdpFNeckPt.X + (FNeckX * 0.67)
        dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(dpP0, dpP1)

        'fourth step up
        dpP0.X = gdpFNeckPt.X + (FNeckX * 0.67)
        dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
        dpP1.X = gdpFNeckPt.X + (FNeckX * 0.67)
        ' The last vertical reaches the CF neck height (plus FNeckHeight), and the final
        ' horizontal joins it to the CF point at X 0.
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + (FNeckX * 0.67)
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7
                LegLength = LineLength(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LineLength(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

        End Select
        AddLineBP(dpP0, dpP1)

        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a pleated neckline: the neck is widened by a fixed 0.2 turn about FUDartPoint, and the
    ''' extra length is folded into three pleats at 10%, 30% and 50% along the CF-to-neck arc. Each
    ''' pleat has two side marks and a centre mark, and the cut line zigzags through the pleat
    ''' points. gdFNeckLength is the arc length measured after the neck point is turned.
    ''' </summary>
    Friend Sub DrawPleatedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draws the Pleated neckline
        Dim Amount As Double = 0

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        SideDartAngle = 0.2
        '0.2 degrees increases neckline one quarter inch
        'gets scaled to 8 inches to add marking to break up pleat
        NeckBottom.X = gdpFNeckPt.X + (11 / 16)
        NeckBottom.Y = CfNeckPt.Y + (13 / 16)
        LegLength = LineLength(FUDartPoint, NeckBottom)
        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
        ' Amount is the dart opening the 0.2 turn produces at the neck, less a quarter inch, and
        ' it is shared equally among the three pleats.
        Amount = LineLength(NeckTop, NeckBottom) - (1 / 4)

        LegLength = LineLength(FUDartPoint, FNeckPt)
        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = -1 / 4
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LengthOfArc(dpP0, dpP1, FNeckPt)
        ' Each pleat is centred at P0 with its sides Amount/6 either side along the arc. For
        ' example, a 6-inch arc and Amount 0.75 give centres at 0.6, 1.8 and 3.0, and the first
        ' pleat's sides at 0.475 and 0.725.
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1, P0)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 - Amount / 3 / 2, P1)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 + Amount / 3 / 2, P2)
        ' Each side mark starts at a pleat side point and runs 2 inches, square to the pleat.
        LinePt(P1, P0, 1 / 4, gdRAngle, P3)
        Locate(P1, P3, 2, P3)
        DrawMarkings(P1, P3)
        LinePt(P2, P0, 1 / 4, -gdRAngle, P3)
        Locate(P2, P3, 2, P3)
        DrawMarkings(P2, P3)

        LinePt(P0, P1, 1 / 4, -gdRAngle, P3)
        Locate(P0, P3, 2, P3)
        ' The centre mark is 2 inches long and starts 1/8 inch back from the pleat centre on the
        ' far side from P3.
        Locate(P0, P3, (-1 / 8), P0)
        DrawPleatCenter(P0, P3)

        ' The cut line runs CF → side → centre → other side for each pleat, then on to the next
        ' pleat's near side, and finally to the neck point.
        AddLineBP(dpP0, P1)
        AddLineBP(P1, P0)
        AddLineBP(P0, P2)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3, P0)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 - Amount / 3 / 2, P1)
        AddLineBP(P2, P1)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 + Amount / 3 / 2, P2)
        LinePt(P1, P0, 1 / 4, gdRAngle, P3)
        Locate(P1, P3, 2, P3)
        DrawMarkings(P1, P3)
        LinePt(P2, P0, 1 / 4, -gdRAngle, P3)
        Locate(P2, P3, 2, P3)
        DrawMarkings(P2, P3)

        LinePt(P0, P1, 1 / 4, -gdRAngle, P3)
        Locate(P0, P3, 2, P3)
        Locate(P0, P3, (-1 / 8), P0)
        DrawPleatCenter(P0, P3)
        AddLineBP(P1, P0)
        AddLineBP(P0, P2)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5, P0)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 - Amount / 3 / 2, P1)
        AddLineBP(P2, P1)
        LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 + Amount / 3 / 2, P2)
        LinePt(P1, P0, 1 / 4, gdRAngle, P3)
        Locate(P1, P3, 2, P3)
        DrawMarkings(P1, P3)
        LinePt(P2, P0, 1 / 4, -gdRAngle, P3)
        Locate(P2, P3, 2, P3)
        DrawMarkings(P2, P3)

        LinePt(P0, P1, 1 / 4, -gdRAngle, P3)
        Locate(P0, P3, 2, P3)
        Locate(P0, P3, (-1 / 8), P0)
        DrawPleatCenter(P0, P3)
        AddLineBP(P1, P0)
        AddLineBP(P0, P2)
        AddLineBP(P2, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    ''' <summary>
    ''' Draws the draped front for a bias-cut piece. The neck is moved half an inch toward the
    ''' shoulder and rotated twice: first about the shoulder point, then about a point 1.5 inches
    ''' further along. The rotated neck point, gdpDrapedFNeckPt, sets the top of a CF line from
    ''' FrontFinLength; a facing line is then drawn FacingWidth from that edge, and the piece is
    ''' labelled "Place on Bias Foldline".
    ''' </summary>
    Friend Sub DrawDrapedNeckline(ByVal ShoulderPt As Point2d, ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        Dim dpInt As New Point2d
        Dim bMirror As Boolean = False

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' The neck point is first moved half an inch toward the shoulder, and P1 is placed 1.5
        ' inches further along the same line from the moved point.
        Locate(FNeckPt, ShoulderPt, 1 / 2, FNeckPt)
        Locate(FNeckPt, ShoulderPt, 3 / 2, P1)
        P2.X = 0
        P2.Y = CfNeckPt.Y
        P3.X = 0
        P3.Y = CfNeckPt.Y - 1
        dpP2.X = ShoulderPt.X + 1
        dpP2.Y = ShoulderPt.Y
        'rotates the front neckline
        dAngle = CalcAngle(ShoulderPt, P3, dpP2)
        LegLength = LineLength(ShoulderPt, P3)
        LinePt(ShoulderPt, P3, LegLength, dAngle, P3)
        LegLength = LineLength(ShoulderPt, P2)
        LinePt(ShoulderPt, P2, LegLength, dAngle, P2)
        LegLength = LineLength(ShoulderPt, P1)
        LinePt(ShoulderPt, P1, LegLength, dAngle, P1)
        LegLength = LineLength(ShoulderPt, FNeckPt)
        LinePt(ShoulderPt, FNeckPt, LegLength, dAngle, FNeckPt)
        'rotates the front neckline
        dpP2.X = P1.X + 1
        dpP2.Y = P1.Y
        ' A second turn about P1 uses the angle CalcAngle gives for P2 against a horizontal ray
        ' from P1, and the neck point it produces becomes gdpDrapedFNeckPt.
        dAngle = CalcAngle(P1, P2, dpP2)
        LegLength = LineLength(P1, P2)
        LinePt(P1, P2, LegLength, dAngle, P2)
        LegLength = LineLength(P1, FNeckPt)
        LinePt(P1, FNeckPt, LegLength, dAngle, gdpDrapedFNeckPt)
        'Draws the center Front Lines
        dpP0.X = gdpDrapedFNeckPt.X + 10
        dpP0.Y = gdpDrapedFNeckPt.Y
        dpP1.X = 0
        dpP1.Y = FrontFinLength

        ' dpInt is where a horizontal line through gdpDrapedFNeckPt meets the line from (0,
        ' FrontFinLength) through P2, so the CF line ends level with the draped neck point.
        FindInt(gdpDrapedFNeckPt, dpP0, dpP1, P2, dpInt)
        DrawCF(dpP1, dpInt)
        ' The CF line just drawn gets mirror-line extended data through glEHandle0, which is
        ' filled by gActiveCAD.Last.
        bMirror = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        'draws the shoulder marking
        DrawMarkings(gdpDrapedFNeckPt, dpInt)
        ' P0 is FacingWidth along the draped neck curve from gdpDrapedFNeckPt, then redirected by
        ' twice the angle CalcAngle returns, still at FacingWidth from that point.
        LocatePtArc(gdpDrapedFNeckPt, P1, ShoulderPt, udtSetting.FacingWidth, P0)
        dpP0.X = gdpDrapedFNeckPt.X - 1
        dpP0.Y = gdpDrapedFNeckPt.Y

        dAngle = CalcAngle(gdpDrapedFNeckPt, dpP0, P0)
        LinePt(gdpDrapedFNeckPt, P0, udtSetting.FacingWidth, -(dAngle * 2), P0)
        AddLineBP(gdpDrapedFNeckPt, P0)
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        ' The facing's lower end is FacingWidth beyond dpInt on the side away from (0,
        ' FrontFinLength), found with a negative Locate distance.
        Locate(dpInt, dpP1, -udtSetting.FacingWidth, P1)
        AddLineBP(P0, P1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, P1)
        End If
        DrawCF(dpInt, P1)
        dpP0.X = 0
        dpP0.Y = 3
        gsPieceName = "Place on Bias Foldline"
        ' The label is drawn at gdRAngle, and the text angle is then reset to 0 so that later text
        ' on the drawing is not rotated.
        gActiveCAD.SetTextAngle(-1, gdRAngle)
        DrawTextToAngle(dpP0, gdRAngle)
        gActiveCAD.SetTextAngle(-1, 0)
    End Sub
    ''' <summary>
    ''' Draws the Victorian neckline as a neckband. The dart ends are offset from the neck and
    ''' turned, a band-bottom arc on the lyUCFront layer runs from a point 2 inches from the
    ''' shoulder to gdpNeckTop, and a CF arc on lyUFront runs from a CF point 3 inches short of
    ''' gdpNeckBottom in Y. It overwrites gdpFNeckPt, gdpNeckTop and gdpNeckBottom, and leaves the
    ''' layer at lyUFront.
    ''' </summary>
    Friend Sub DrawVictorianNeckline(ByVal ShoulderPt As Point2d, ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        'Draws the Victorian neckline

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'finds point for front bottom of the neck band curve
        NeckBottom.X = gdpFNeckPt.X + (11 / 16)
        NeckBottom.Y = CfNeckPt.Y + (13 / 16)

        'finds parallel dart legs for rotation
        LegLength = LineLength(FUDartPoint, NeckBottom)
        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
        'rotates the front neckline
        LegLength = LineLength(FUDartPoint, dpP1)
        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        LegLength = LineLength(FUDartPoint, FNeckPt)
        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
        ' These stored dart ends are replaced further down by points a third of the way toward the
        ' dart point.
        gdpNeckTop.X = NeckTop.X
        gdpNeckTop.Y = NeckTop.Y


        gdpNeckBottom.X = NeckBottom.X
        gdpNeckBottom.Y = NeckBottom.Y

        '(WHEN EXPORTING VICTORIAN USE FSHLDPT rather THAN FNECKPOINT)
        'translates the front neck points with offset
        NeckTop.X = NeckTop.X + udtSetting.FNeckWidth
        NeckTop.Y = NeckTop.Y + udtSetting.FNeckHeight

        'finds the shoulder point for button extension
        'rotates the shoulder point
        LegLength = LineLength(FUDartPoint, gdpFShldPt)
        LinePt(FUDartPoint, gdpFShldPt, LegLength, SideDartAngle, ShoulderPt)
        ' The new gdpFNeckPt lies 2 inches from the turned shoulder point toward the turned neck
        ' point; the band-bottom arc starts there.
        Locate(ShoulderPt, FNeckPt, 2, gdpFNeckPt)
        LegLength = LineLength(NeckTop, FUDartPoint)
        'calculate 1/3 of the length and locate those points toward the dart
        Locate(NeckTop, FUDartPoint, LegLength / 3, gdpNeckTop)
        Locate(NeckBottom, FUDartPoint, LegLength / 3, gdpNeckBottom)

        'draws Bottom of the neckband curve
        gActiveCAD.SetLayer(-1, lyUCFront)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP1.X = gdpNeckTop.X - 1 / 4
        dpP1.Y = gdpNeckTop.Y
        AddArcBP(gdpFNeckPt, dpP1, gdpNeckTop)

        'draws Center front lines for the neckband
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        ' The CF end of the band is 3 inches less in Y than the moved gdpNeckBottom, and the arc's
        ' control point is a quarter inch from it in X and 3/20 less in Y.
        CfNeckPt.Y = gdpNeckBottom.Y - 3
        dpP1.X = gdpNeckBottom.X + (1 / 4)
        dpP1.Y = gdpNeckBottom.Y - (3 / 20)

        AddArcBP(CfNeckPt, dpP1, gdpNeckBottom)

    End Sub

    ''' <summary>
    ''' Draws a funnel neck that rises above the neck point. A top point P0 is placed from a
    ''' shoulder reference point, then turned; an arc joins the neck point to P0 and a second arc
    ''' joins P0 to the CF neck point. The first arc's length is kept in gdTempLength.
    ''' </summary>
    Friend Sub DrawFunnelNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        Dim YCord As Double = 0
        Dim XCord As Double = 0

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        XCord = udtMeas.FWidth / 2
        ' The reference point solves a right triangle with gdFSlope as the hypotenuse and half the
        ' front width as one leg. For example, FWidth 12 and gdFSlope 10 give X -6 and Y 8 +
        ' FShoulderPoint; if half the width exceeds gdFSlope, Math.Sqrt returns NaN and every
        ' point built from it is NaN.
        YCord = (Math.Sqrt((gdFSlope ^ 2) - (XCord ^ 2))) + udtSetting.FShoulderPoint
        Dim pttemp As New Point2d
        pttemp.X = -XCord
        pttemp.Y = YCord
        ' P0 starts half the shoulder length plus 1.5 from the reference point toward the neck
        ' point (4 inches for ShLth 5), and is then turned about the reference point by the angle
        ' INCHtoRAD returns for the back shoulder point and P0.
        Locate(pttemp, FNeckPt, (udtMeas.ShLth / 2) + 1.5, P0)
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LineLength(pttemp, P0)
        LinePt(pttemp, P0, LegLength, dAngle, P0)
        ' The first arc's control point is a quarter inch from the neck point toward P0, less 1/10
        ' in Y.
        Locate(FNeckPt, P0, 1 / 4, dpP1)
        dpP1.Y = dpP1.Y - (1 / 10)
        AddArcBP(FNeckPt, dpP1, P0)
        gdTempLength = LengthOfArc(FNeckPt, dpP1, P0)
        dpP1.X = -1 / 4
        dpP1.Y = CfNeckPt.Y
        AddArcBP(P0, dpP1, CfNeckPt)
    End Sub
    ''' <summary>
    ''' Uses the same top-point construction as DrawFunnelNeck. The CF arc's control point instead
    ''' sits at X 0, a quarter inch past the CF neck Y, and no length is stored.
    ''' </summary>
    Friend Sub DrawBuiltUpNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        Dim YCord As Double = 0
        Dim XCord As Double = 0

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        XCord = udtMeas.FWidth / 2
        YCord = (Math.Sqrt((gdFSlope ^ 2) - (XCord ^ 2))) + udtSetting.FShoulderPoint
        Dim pttemp As New Point2d
        pttemp.X = -XCord
        pttemp.Y = YCord
        Locate(pttemp, FNeckPt, (udtMeas.ShLth / 2) + 1.5, P0)
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LineLength(pttemp, P0)
        LinePt(pttemp, P0, LegLength, dAngle, P0)
        Locate(FNeckPt, P0, 1 / 4, dpP1)
        dpP1.Y = dpP1.Y - (1 / 10)
        AddArcBP(FNeckPt, dpP1, P0)
        dpP1.X = 0
        dpP1.Y = CfNeckPt.Y + (1 / 4)
        AddArcBP(CfNeckPt, dpP1, P0)
    End Sub

    ''' <summary>
    ''' Draws the front neckline for raglan sleeves. It places gdpFMidNeck 1 1/4 inches along the
    ''' neck curve from gdpFNeckPt and reuses the matching shape routine with that point as the neck
    ''' point and a SideDartAngle of 0. Round, Jewel and FlaredJewel share the jewel route, and any
    ''' other style exits without drawing.
    ''' </summary>
    Friend Sub DrawRaglanFrontNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double)
        'Draws front neckline(s) for raglan sleeves
        Dim dpCfNeckPnt As New Point2d
        Dim dpNeck As New Point2d

        GetCfNeckPoint(dpCfNeckPnt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)

        dpNeck.X = gdpFNeckPt.X
        dpNeck.Y = gdpFNeckPt.Y

        dpP1.X = -1 / 4
        dpP1.Y = dpCfNeckPnt.Y
        ' gdpFMidNeck is measured along the jewel arc from the neck point toward CF, through a
        ' control point a quarter inch toward negative X at CF height.
        LocatePtArc(gdpFNeckPt, dpP1, dpCfNeckPnt, 1 + (1 / 4), gdpFMidNeck)
        Select Case udtStyle.FNeckline
            Case giNeck_Round
                GoTo sameasjewel
            Case giNeck_Scoop
                GoTo sameasscoop
            Case giNeck_FTriangle
                GoTo sametriangle
            Case giNeck_Vee
                GoTo samevee
            Case giNeck_CurvedVee
                GoTo samecurvedvee
            Case giNeck_Sweetheart
                GoTo sameassweetheart
            Case giNeck_Jewel
                GoTo sameasjewel
            Case giNeck_FlaredJewel
                GoTo sameasjewel
            Case giNeck_Square
                GoTo sameassquare
            Case giNeck_Keyhole
                GoTo samekeyhole
            Case giNeck_Diamond
                GoTo samediamond
            Case Else
                Exit Sub
        End Select

sameasjewel:
        dpP1.X = -1 / 4
        dpP1.Y = dpCfNeckPnt.Y
        LocatePtArc(gdpFNeckPt, dpP1, dpCfNeckPnt, 1 + (1 / 4), gdpFMidNeck)
        DrawJewelNeckline(BustAdj, gdpFMidNeck, 0)
        ' The length is measured with dpP1 and gdpFNeckPt as DrawJewelNeckline left them, since
        ' both are shared, and it replaces the value that routine stored.
        gdFNeckLength = LengthOfArc(dpCfNeckPnt, dpP1, gdpFNeckPt)

        Exit Sub
sametriangle:
        'Draws neckline for triangle pattern
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        ' For the triangle-style routes the arc ends at dpFNeck's height (Cf + 2·BustAdj − 1/2)
        ' instead of the CF neck point.
        LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1 + (1 / 4), gdpFMidNeck)
        DrawTriangleNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
        ' dpP0 and dpP1 are rebuilt after the call because the called routine reuses the shared
        ' dpP1. The full arc length from gdpFNeckPt then replaces the short one the routine
        ' stored.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        gdFNeckLength = LengthOfArc(dpP0, dpP1, gdpFNeckPt)

        Exit Sub
samekeyhole:
        'Draws neckline for keyholne pattern
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1 + (1 / 4), gdpFMidNeck)
        DrawKeyholeNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        gdFNeckLength = LengthOfArc(dpP0, dpP1, gdpFNeckPt)

        Exit Sub
samediamond:
        'Draws neckline for diamond pattern
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1 + (1 / 4), gdpFMidNeck)
        DrawDiamondNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        dpP1.X = -1 / 4
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (1 / 2)
        gdFNeckLength = LengthOfArc(dpP0, dpP1, gdpFNeckPt)

        Exit Sub
sameasscoop:
        'Draws neckline for scoop pattern
        DrawScoopNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
        Exit Sub
sameassweetheart:
        DrawSweetHeartNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
        Exit Sub
sameassquare:
        DrawSquareNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
        Exit Sub

samecurvedvee:
        'draws neckline
        DrawCurvedVeeNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
        Exit Sub
samevee:
        DrawVeeNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
    End Sub

    ''' <summary>
    ''' Draws the front neckline on a yoke piece on the lyYFront layer. A slanted yoke gets its own
    ''' neck arc, a CF line and a box out to X 8. Other yokes reuse the body shape routine for the
    ''' chosen neckline and then add a closure, unless the yoke seam is slanted. gdFinCFLength
    ''' records the CF length between neck and yoke line.
    ''' </summary>
    Friend Sub DrawYokeFrontNeckline(ByVal YokeDepth As Double, ByVal BustAdj As Double)
        'sub to draw the front yoke neckline
        Dim dpCfNeck As New Point2d
        Dim dpNeck As New Point2d
        Dim dpCfYoke As New Point2d

        gActiveCAD.SetLayer(-1, lyYFront)
        gActiveCAD.SetColor(-1, colYFront)

        GetCfNeckPoint(dpCfNeck)
        GetExtensions(FExtension, BExtension)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' When the yoke line is past the CF neck in Y, the neck point is moved to half an inch
        ' beyond it; for example, YokeDepth 13 with CF neck 12 gives 13.5 and a gdFinCFLength of
        ' 0.5.
        If YokeDepth > dpCfNeck.Y Then dpCfNeck.Y = YokeDepth + 1 / 2
        dpNeck.X = gdpFNeckPt.X
        dpNeck.Y = gdpFNeckPt.Y

        dpCfYoke.X = 0
        dpCfYoke.Y = YokeDepth

        gdFinCFLength = LineLength(dpCfNeck, dpCfYoke)
        Select Case udtStyle.YokeStyle
            Case giYokeSlant
                ' For a slanted yoke the extension is fixed at 8, and the three lines below close
                ' a rectangle from CF out to X 8 between the neck and yoke heights.
                If udtStyle.YokeStyle = giYokeSlant Then FExtension = 8
                dpP1.X = -1 / 4
                dpP1.Y = dpCfNeck.Y
                AddArcBP(dpNeck, dpP1, dpCfNeck)
                gdFNeckLength = LengthOfArc(dpNeck, dpP1, dpCfNeck)
                DrawCF(dpCfYoke, dpCfNeck)

                dpP1.X = FExtension
                dpP1.Y = dpCfNeck.Y
                AddLineBP(dpCfNeck, dpP1) 'draws horizontal line extending right neckline

                dpP0.X = FExtension
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, dpCfYoke) 'draws vertical line extending right corner

                dpP0.X = FExtension
                dpP0.Y = dpCfNeck.Y
                dpP1.X = FExtension
                dpP1.Y = YokeDepth

                AddLineBP(dpP0, dpP1) 'draws Corner line

            Case Else

                Select Case udtStyle.FNeckline
                    ' Only the listed styles draw a neck here; any other value draws no neck curve
                    ' but still gets the closure below.
                    Case giNeck_Jewel, giNeck_FlaredJewel
                        '''' draws jewel front neckline
                        DrawJewelNeckline(BustAdj, dpNeck, 0)

                    Case giNeck_JeweledVee
                        '''' draws jeweld veee front neckline
                        DrawJeweledVeeNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                    Case giNeck_CurvedVee
                        '''' draws curved vee front neckline
                        DrawCurvedVeeNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                    Case giNeck_Vee
                        '''' draws Vee front neckline
                        DrawVeeNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                    Case giNeck_VeeBoat
                        '''' draw Vee Boat Neckline
                        DrawVeeBoatNeckline(BustAdj, dpNeck, 0)
                    Case giNeck_Sweetheart
                        DrawSweetHeartNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                    Case giNeck_Scoop
                        DrawScoopNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                    Case giNeck_Boat
                        DrawBoatNeckline(BustAdj, FUDartPoint, dpCfNeck, dpNeck, 0)
                    Case giNeck_Square
                        DrawSquareNeckline(BustAdj, FUDartPoint, dpNeck, 0)
                End Select
                ' The closure routine is chosen by numeric closure code, each drawing from the CF
                ' neck point to the yoke line on the yoke layer.
                If udtStyle.YokeSeam <> giYokeSeamSlant Then
                    Select Case udtStyle.UClosure
                        Case 5
                            DrawButtonPlacketClosure(FExtension, dpCfNeck, dpNeck, dpCfYoke, udtSetting.SeamAll, lyYFront, colYFront)
                        Case 3, 4, 8, 10, 11
                            DrawSingleBreastedClosure(FExtension, dpCfNeck, dpNeck, dpCfYoke, udtSetting.SeamAll, lyYFront, colYFront)
                        Case 2, 17
                            DrawFrontZipperClosure(FExtension, dpCfNeck, dpNeck, dpCfYoke, udtSetting.SeamAll, 0, lyYFront, colYFront)
                        Case giClosure_None, giClosure_NoneWithLine
                            DrawFrontNoClosure(FExtension, dpCfNeck, dpNeck, dpCfYoke, udtSetting.SeamAll, 0, lyYFront, colYFront)
                            ' With no closure and a seam allowance, short hem seams are added
                            ' beyond both ends of the CF edge: past the neck end and short of the
                            ' yoke end by SeamAll.
                            If udtSetting.SeamAll > 0 Then
                                'left top
                                dpP1.X = dpCfNeck.X
                                dpP1.Y = dpCfNeck.Y + udtSetting.SeamAll
                                DrawHemlineSeam(dpCfNeck, dpP1)
                                'right bottom
                                dpP1.X = dpCfYoke.X
                                dpP1.Y = dpCfYoke.Y - udtSetting.SeamAll
                                DrawHemlineSeam(dpCfYoke, dpP1)
                            End If
                    End Select
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Draws the front neckline on a shirt yoke. It draws an alternate centre front from the CF
    ''' neck point to FrontFinLength, gets BustAdj from BustCupAdjustment, and reuses the jewel,
    ''' scoop or jewelled-vee routine with SideDartAngle 0; other styles stop after the centre
    ''' front.
    ''' </summary>
    Friend Sub DrawShirtYokeFrontNeckline(ByVal FNeckPt As Point2d, ByVal FrontFinLength As Double)
        Dim CfNeckPt As Point2d
        Dim BustAdj As Double = 0

        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        ' GetCfNeckPoint replaces the two values set just above.
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, udtSetting.SeamAll, lyUFront, colUFront)
        BustCupAdjustment(BustAdj)
        Select Case udtStyle.FNeckline
            Case giNeck_Jewel
                GoTo shsameasjewel
            Case giNeck_Scoop
                GoTo shsameasscoop
            Case giNeck_FlaredJewel
                GoTo shsameasjewel

            Case giNeck_JeweledVee
                GoTo shsameasjeweledvee
        End Select
        Exit Sub
shsameasjewel:
        DrawJewelNeckline(BustAdj, FNeckPt, 0)
        Exit Sub
shsameasscoop:
        ' The scoop and jewelled-vee routes pass the module-level FUDartPoint, which this routine
        ' does not refresh.
        DrawScoopNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
        Exit Sub
shsameasjeweledvee:
        DrawJeweledVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
    End Sub

    ''' <summary>
    ''' Draws the right-hand front neckline as a mirror of the left. The neck and shoulder points
    ''' are flipped across X = 0, X offsets are subtracted instead of added, and control points sit
    ''' a quarter inch toward positive X from CF. Most styles have no FDarts-7 turning here, and any
    ''' style not listed returns without drawing.
    ''' </summary>
    Friend Sub DrawRightFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double)
        Dim CfNeckPt As Point2d
        Dim FUDartPoint As Point2d
        Dim dpTemp1 As Point2d
        Dim dpTemp2 As Point2d
        Dim dpJewel As Point2d
        Dim dpBack As Point2d
        Dim dpFShoulder As Point2d

        GetCfNeckPoint(CfNeckPt)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' dpBack and dpFShoulder are the neck and shoulder points mirrored across X = 0.
        dpBack.X = -gdpFNeckPt.X
        dpBack.Y = gdpFNeckPt.Y
        dpFShoulder.X = -gdpFShldPt.X
        dpFShoulder.Y = gdpFShldPt.Y
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)

        Select Case udtStyle.FNeckline

            Case giNeck_Jewel
                GoTo sameasjewel

            Case giNeck_FlaredJewel
                GoTo sameasjewel

            Case giNeck_Princess
                GoTo sameasprincess

            Case giNeck_VeeBoat
                GoTo sameasveeboat

            Case giNeck_U
                GoTo sameasu

            Case giNeck_YokeStraight
                GoTo samestraightyoke

            Case giNeck_BuiltUp
                GoTo sameasbuiltup

            Case giNeck_Vee
                GoTo sameasvee

            Case giNeck_Scoop
                GoTo sameasscoop

            Case giNeck_Boat
                GoTo sameasboat

            Case giNeck_Sweetheart
                GoTo sameassweetheart

            Case giNeck_Square
                GoTo sameassquare

            ' The stepped style is built inline as the mirror of DrawSteppedNeckline, with the
            ' same 30% and 67% step fractions and no dart turning.
            Case giNeck_Stepped
                Dim BNeckY As Double = 0
                Dim FNeckX As Double = 0
                BNeckY = gdpFNeckPt.Y - CfNeckPt.Y
                FNeckX = Math.Abs(gdpFNeckPt.X)
                'first step up
                dpP1.X = dpBack.X - udtSetting.FNeckWidth
                dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
                AddLineBP(dpBack, dpP1)
                'second step up
                dpP0.X = dpBack.X - udtSetting.FNeckWidth
                dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
                dpP1.X = dpBack.X - (FNeckX * 0.3)
                dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
                AddLineBP(dpP0, dpP1)
                dpP0.X = dpBack.X - (FNeckX * 0.3)
                dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.3)
                dpP1.X = dpBack.X - (FNeckX * 0.3)
                dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
                AddLineBP(dpP0, dpP1)
                'third step up
                dpP0.X = dpBack.X - (FNeckX * 0.3)
                dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
                dpP1.X = dpBack.X - (FNeckX * 0.67)
                dpP1.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
                AddLineBP(dpP0, dpP1)
                'fourth step up
                dpP0.X = dpBack.X - (FNeckX * 0.67)
                dpP0.Y = gdpFNeckPt.Y - (BNeckY * 0.67)
                dpP1.X = dpBack.X - (FNeckX * 0.67)
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y
                dpP1.X = dpBack.X - (FNeckX * 0.67)
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpP0, dpP1)
                Exit Sub
        End Select
        Exit Sub

sameasjewel:
        ' Mini and small neck darts split the jewel curve at dpJewel, which is offset 11/16 from
        ' the mirrored neck X and 13/16 from CF. Only the small dart turns the points and draws
        ' dart legs, using TrueDartEnd in the same way as DrawJewelNeckline.
        Select Case udtStyle.FDarts
            Case giDartType_MiniDart, giDartType_SmallDart

                dpJewel.X = dpBack.X - (11 / 16)
                dpJewel.Y = CfNeckPt.Y + (13 / 16)
                dpP1.X = dpBack.X - (1 / 4)
                dpP1.Y = CfNeckPt.Y + (7 / 4)
                Select Case udtStyle.FDarts
                    Case giDartType_SmallDart
                        Dim dptempDart As New Point2d
                        dptempDart.X = dpBack.X - (11 / 16)
                        dptempDart.Y = CfNeckPt.Y + (13 / 16)
                        LegLength = LineLength(FUDartPoint, dptempDart)
                        LinePt(FUDartPoint, dptempDart, LegLength, SideDartAngle, dpJewel)
                        LegLength = LineLength(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LineLength(FUDartPoint, dpBack)
                        LinePt(FUDartPoint, dpBack, LegLength, SideDartAngle, dpBack)
                        TrueDartEnd(dpJewel, dptempDart, CfNeckPt, FUDartPoint, dpTemp1)
                        DrawDartLeg(dpJewel, dpTemp1)
                        DrawDartLeg(dptempDart, dpTemp1)
                End Select
                ' Width and height offsets are applied to the split point after any turning, and
                ' the two arc lengths are summed into gdFNeckLength.
                dpJewel.X = dpJewel.X - udtSetting.FNeckWidth
                dpJewel.Y = dpJewel.Y + udtSetting.FNeckHeight
                AddArcBP(dpJewel, dpP1, dpBack)
                gdFNeckLength = LengthOfArc(dpJewel, dpP1, dpBack)

                dpP1.X = (1 / 4)
                dpP1.Y = CfNeckPt.Y
                dpP2.X = (dpBack.X - (11 / 16)) - udtSetting.FNeckWidth
                dpP2.Y = (CfNeckPt.Y + (13 / 16)) + udtSetting.FNeckHeight

                AddArcBP(CfNeckPt, dpP1, dpP2)
                gdFNeckLength = gdFNeckLength + LengthOfArc(CfNeckPt, dpP1, dpP2)
            Case Else

                dpP1.X = (1 / 4)
                dpP1.Y = CfNeckPt.Y
                AddArcBP(dpBack, dpP1, CfNeckPt)
                gdFNeckLength = LengthOfArc(dpBack, dpP1, CfNeckPt)
        End Select
        Exit Sub

sameasprincess:
        ' The princess arc runs from CF to the mirrored shoulder point, bowed through a control
        ' point a quarter inch toward positive X at CF height, less FNeckWidth.
        dpFShoulder.X = -gdpFShldPt.X
        dpFShoulder.Y = gdpFShldPt.Y
        dpP1.X = (1 / 4) - udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, dpFShoulder)
        Exit Sub

sameasveeboat:
        ' This mirrors the vee boat: dpP0 is one inch and the control point 1.25 inches toward
        ' positive X at Cf + 1/2 + 2·BustAdj, plus height.
        dpP0.X = 1 - udtSetting.FNeckWidth
        dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
        dpP1.X = 1.25 - udtSetting.FNeckWidth
        dpP1.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
        AddArcBP(dpP0, dpP1, dpBack)
        dpP0.X = 1 - udtSetting.FNeckWidth
        dpP0.Y = (udtMeas.Cf + (1 / 2) + (BustAdj * 2)) + udtSetting.FNeckHeight
        AddLineBP(dpP0, CfNeckPt)
        Exit Sub

sameasu:
        ' This mirrors the U: two arcs meet at dpP0, two inches toward positive X from CF.
        dpP0.X = 2 - udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
        dpP1.X = 2.25 - udtSetting.FNeckWidth
        dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
        AddArcBP(dpP0, dpP1, dpBack)
        dpP0.X = 2 - udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
        dpP1.X = 1 / 4
        dpP1.Y = CfNeckPt.Y
        AddArcBP(dpP0, dpP1, CfNeckPt)
        Exit Sub

samestraightyoke:
        CalcFrontUpperArmscyeInt(CfNeckPt.Y)
        AddLineBP(CfNeckPt, gdpFArmscyeInt)
        Exit Sub

sameasbuiltup:
        'locates the center shoulder point
        Locate(dpFShoulder, dpBack, (udtMeas.ShLth / 2) + 1.5, dpTemp2)

        'calculates the angle of the shoulder to the horizontal
        dAngle = INCHtoRAD(gdpBShldPt, dpTemp2, 1)

        'rotates the center back shoulder point by the shoulder angle
        LegLength = LineLength(dpFShoulder, dpTemp2)
        ' The turn uses -dAngle, the mirror of the left side's turn direction.
        LinePt(dpFShoulder, dpTemp2, LegLength, -dAngle, dpTemp2)

        'Locates the the center of the arc
        Locate(dpBack, dpTemp2, 1 / 4, dpP1)
        dpP1.Y = dpP1.Y - (1 / 10)
        AddArcBP(dpBack, dpP1, dpTemp2)

        dpP1.X = (1 / 4)
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP1, CfNeckPt)

        dpP1.X = (-1 / 2)
        dpP1.Y = (CfNeckPt.Y + (1 / 20))
        dpP2.X = (1 / 4)
        dpP2.Y = CfNeckPt.Y
        AddArcBP(dpTemp2, dpP1, dpP2)

        Exit Sub

sameasvee:

        ' The right vee is a single line with no extension or seam-allowance handling.
        AddLineBP(CfNeckPt, dpBack)
        gdFNeckLength = LineLength(CfNeckPt, dpBack)

        Exit Sub

sameasscoop:
        dpP1.X = (1 / 4)
        dpP1.Y = CfNeckPt.Y
        ' The scoop point mirrors DrawScoopNeckline's, 11/16 in X toward CF from the mirrored neck
        ' point and 1 13/16 past the CF neck Y.
        dpP2.X = (dpBack.X - (11 / 16)) - udtSetting.FNeckWidth
        dpP2.Y = (CfNeckPt.Y + (1 + 13 / 16)) + udtSetting.FNeckHeight
        AddArcBP(CfNeckPt, dpP1, dpP2)
        gdFNeckLength = LengthOfArc(CfNeckPt, dpP1, dpP2)
        dpP1.X = (dpBack.X - (11 / 16)) - udtSetting.FNeckWidth
        dpP1.Y = (CfNeckPt.Y + (1 + 13 / 16)) + udtSetting.FNeckHeight
        AddLineBP(dpBack, dpP1)
        gdFNeckLength = gdFNeckLength + LineLength(dpBack, dpP1)
        Exit Sub

sameasboat:
        dpP1.X = (1 / 4)
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, dpBack)
        Exit Sub

sameassweetheart:
        ' dpTemp2 is the sweetheart dip base, half an inch toward CF from the mirrored neck point
        ' at Cf − FNeckDepth + 1; the dip's control point does not get FNeckWidth.
        dpTemp2.X = dpBack.X - (1 / 2)
        dpTemp2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1
        dpP1.X = dpTemp2.X - udtSetting.FNeckWidth
        dpP1.Y = dpTemp2.Y + (BustAdj * 2) + udtSetting.FNeckHeight
        AddLineBP(dpBack, dpP1)
        dpP0.X = dpTemp2.X - udtSetting.FNeckWidth
        dpP0.Y = dpTemp2.Y + (BustAdj * 2) + udtSetting.FNeckHeight
        dpP1.X = dpTemp2.X - (1 / 4)
        dpP1.Y = dpTemp2.Y + (BustAdj * 2)
        AddArcBP(dpP0, dpP1, CfNeckPt)
        Exit Sub

sameassquare:
        ' The square corner is one inch toward positive X from the mirrored neck point, less
        ' FNeckWidth.
        dpP1.X = dpBack.X - 1 - udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(dpBack, dpP1)
        gdFNeckLength = LineLength(dpBack, dpP1)
        dpP0.X = dpBack.X - 1 - udtSetting.FNeckWidth
        dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(dpP0, CfNeckPt)

    End Sub
    ''' <summary>
    ''' Draws a front neckline for a strapped bodice, where the neck edge starts at the strap rather
    ''' than the body neck point. The strap point dpBack is the upper armhole intersection moved
    ''' StrapWidth in X. The CF neck point is recomputed and written back through the ByRef
    ''' parameter.
    ''' </summary>
    Friend Sub DrawStrappedFrontNeckline(ByRef CfNeckPt As Point2d, ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        Dim FUDartPoint As Point2d
        Dim dpBack As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        'these styles are drawn as a scoop neckline
        Select Case udtStyle.FNeckline
            Case 1, 7, 11, 12, 13, 14, 15, 16, 23, 24, 25, 28
                udtStyle.FNeckline = giNeck_Scoop
            Case 8, 9, 10, 17, 18, 19, 20, 21, 22
        End Select

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        CfNeckPt.X = 0
        ' For example, Cf 14 and BustAdj 0.25 give 13.5. The depth test below subtracts
        ' FNeckDepth from this lowered value.
        CfNeckPt.Y = udtMeas.Cf - 1 + (BustAdj * 2)
        CalcFrontUpperArmscyeInt(CfNeckPt.Y)
        dpBack.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
        dpBack.Y = gdpFArmscyeInt.Y
        ' With FNeckDepth 4 the test value is 13.5 − 4 = 9.5. If FrontFinLength is 10 the point
        ' moves to 11; otherwise it becomes 14 − 4 + 0.5 = 10.5, measured from Cf rather than the
        ' lowered value.
        If CfNeckPt.Y - udtSetting.FNeckDepth < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        Else
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        End If

        Select Case udtStyle.FNeckline
            Case giNeck_Vee
                ' The vee receives dpBack as its neck point, so the vee runs from the strap to
                ' centre front.
                DrawVeeNeckline(BustAdj, FUDartPoint, dpBack, SideDartAngle)
            Case giNeck_Scoop
                dpP1.X = (-1 / 4) + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddArcBP(CfNeckPt, dpP1, dpBack)
                gdFNeckLength = LengthOfArc(CfNeckPt, dpP1, dpBack)
            Case giNeck_Boat
                ' A boat neck ignores the depth result and sits 3/4 inch short of the armhole
                ' intersection in Y, with its control point one inch toward negative X.
                CfNeckPt.Y = gdpFArmscyeInt.Y - (3 / 4)
                dpP1.X = CfNeckPt.X - 1
                dpP1.Y = CfNeckPt.Y
                AddArcBP(CfNeckPt, dpP1, dpBack)

            Case giNeck_VeeBoat
                dpP0.X = (-1) + udtSetting.FNeckWidth
                dpP0.Y = gdpFArmscyeInt.Y - (3 / 4)
                dpP1.X = (-1.25) + udtSetting.FNeckWidth
                dpP1.Y = (gdpFArmscyeInt.Y - (3 / 4)) + udtSetting.FNeckHeight
                AddArcBP(dpP0, dpP1, dpBack)
                AddLineBP(dpP0, CfNeckPt)
            Case giNeck_Square
                dpP1.X = dpBack.X + 1 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpBack, dpP1)
                gdFNeckLength = LineLength(dpBack, dpP1)
                dpP0.X = dpBack.X + 1 + udtSetting.FNeckWidth
                dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpP0, CfNeckPt)
            Case giNeck_Sweetheart
                ' The sweetheart's CF point is kept at least one inch past the dart point in Y;
                ' for example, a dart point at Y 9 lifts a CF Y of 9.5 to 10.
                If CfNeckPt.Y < FUDartPoint.Y + 1 Then CfNeckPt.Y = FUDartPoint.Y + 1
                P0.X = dpBack.X + (1 / 2)
                P0.Y = CfNeckPt.Y + 1
                dpP1.X = P0.X + udtSetting.FNeckWidth
                dpP1.Y = P0.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                AddLineBP(dpBack, dpP1)
                dpP0.X = P0.X + udtSetting.FNeckWidth
                dpP0.Y = P0.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = P0.X + (1 / 4)
                dpP1.Y = P0.Y + (1 / 10) + (BustAdj * 2)
                AddArcBP(dpP0, dpP1, CfNeckPt)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front neckline for the off-shoulder bodice. The CF neck point sits one inch short
    ''' of NeckPt in Y, an alternate centre front is drawn with a hem allowance that depends on the
    ''' train and hem settings, and then a scoop arc or a vee is added. Other neckline styles draw
    ''' only the centre front.
    ''' </summary>
    Friend Sub OffShoulderFrontNeckline(ByVal BustAdj As Double, ByVal NeckPt As Point2d, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
        'draws the neckline for the offshoulder bodice

        Dim CfNeckPt As New Point2d

        CfNeckPt.X = 0
        CfNeckPt.Y = NeckPt.Y - 1
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' A cut-on train uses SeamAll; otherwise a flat hem uses HemWidth and any other hem uses
        ' SeamAll.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        Else
            If udtStyle.HemShape = giHemFlat Then
                HemAllowance = udtSetting.HemWidth
            Else
                HemAllowance = udtSetting.SeamAll
            End If
        End If
        GetExtensions(FExtension, BExtension)
        ' The centre front is drawn to FrontFinLength less the CF extension setting.
        DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)
        Select Case udtStyle.FNeckline
            Case giNeck_Scoop
                dpP1.X = (-1 / 4) + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddArcBP(CfNeckPt, dpP1, NeckPt)
                gdFNeckLength = LengthOfArc(CfNeckPt, dpP1, NeckPt)
            Case giNeck_Vee
                ' The vee receives the module-level FUDartPoint unrefreshed and a SideDartAngle of
                ' 0, so no FDarts-7 turning changes its points.
                DrawVeeNeckline(BustAdj, FUDartPoint, NeckPt, 0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws a box pleat at centre front: it sets gdpCfPleatAtNeck at half the pleat width, draws
    ''' the pleat fold from neck to hem, and adds top and bottom seam or hem marks. The result
    ''' gdpCfPleatAtNeck is global and is overwritten on each call.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal HemAllowance As Double)

        'draws a pleat in the center of the garment
        Select Case udtStyle.FNeckline
            Case giNeck_Jewel, giNeck_FlaredJewel
                ' For a jewel neck without a yoke the pleat top follows the curve and sits further
                ' along in Y: PleatWidth 3 gives X 1.5 and Y CfNeckPt.Y + 0.25 + 1 = +1.25.
                gdpCfPleatAtNeck.X = (udtSetting.PleatWidth / 2)
                If udtStyle.FYoke = True Then
                    gdpCfPleatAtNeck.Y = CfNeckPt.Y

                Else
                    gdpCfPleatAtNeck.Y = CfNeckPt.Y + (1 / 4) + (udtSetting.PleatWidth / 3)
                End If

            Case Else
                gdpCfPleatAtNeck.X = (udtSetting.PleatWidth / 2)
                gdpCfPleatAtNeck.Y = CfNeckPt.Y
        End Select
        ' Without a yoke, a mark joins the CF neck point to the pleat top, curved for jewel necks
        ' and straight otherwise; with a yoke the pleat starts at the yoke seam and gets no mark
        ' here.
        If udtStyle.FYoke = False Then
            'locate lettered marks on pleat arcs
            Select Case udtStyle.FNeckline
                Case giNeck_Jewel, giNeck_FlaredJewel
                    dpP1.X = 1 / 4
                    dpP1.Y = CfNeckPt.Y
                    DrawArcMarkings(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                Case Else
                    DrawMarkings(CfNeckPt, gdpCfPleatAtNeck)
            End Select
            '-----------draws the marking to distinguish the top of the pleat
        End If
        dpP1.X = gdpCfPleatAtNeck.X
        dpP1.Y = CfHem.Y

        DrawHemline(gdpCfPleatAtNeck, dpP1) 'draws the hemline marking
        ' With no seam allowance, the hem edge from CF to the pleat line is marked directly at the
        ' hem.
        If udtSetting.SeamAll = 0 Then
            'draws the left bottom of pleat mark
            dpP1.X = gdpCfPleatAtNeck.X
            dpP1.Y = CfHem.Y
            DrawHemline(CfHem, dpP1) 'draws the bottom of the pleat 
        End If

        ' With a seam allowance, the top marks are drawn SeamAll past the neck or pleat top, and
        ' the bottom marks SeamAll short of the hem.
        If udtSetting.SeamAll > 0 Then
            ''''''''''THIS IS THE BEGINNING OF THE SEAM ALLOWANCE DRAWINGS
            'draws top left of pleats
            If udtStyle.FYoke = True Then
                'draws a top marking for left of pleat folded in
                dpP0.X = CfNeckPt.X

                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                dpP1.X = gdpCfPleatAtNeck.X
                dpP1.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)

                'draws top left of 1st pleat
                dpP0.X = gdpCfPleatAtNeck.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, gdpCfPleatAtNeck)

            Else
                'draws the top of the pleats if there is no yoke
                Select Case udtStyle.FNeckline
                    Case giNeck_Jewel, giNeck_FlaredJewel
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = CfNeckPt.X + 1 / 4
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        DrawArcMarkings(gdpCfPleatAtNeck, dpP1, dpP0)
                    Case Else
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = gdpCfPleatAtNeck.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        DrawMarkings(dpP0, dpP1)
                        dpP0.X = gdpCfPleatAtNeck.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        DrawMarkings(dpP0, gdpCfPleatAtNeck)
                End Select

            End If
            'draws bottom lines with either hemline or seam allowance
            Select Case udtStyle.HemShape
                ' A flat hem uses the HemAllowance argument for the bottom offset and every other
                ' hem shape uses SeamAll; for example, a hem at Y 0 with a 1.5 allowance puts the
                ' bottom line at Y -1.5.
                Case giHemFlat
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1) 'draws the bottom left of pleat width to 1st pleat

                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance 'down from bottom of first pleat
                    DrawHemlineSeam(dpP0, dpP1)

                Case Else
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.SeamAll
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll

                    DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If
    End Sub
End Module
