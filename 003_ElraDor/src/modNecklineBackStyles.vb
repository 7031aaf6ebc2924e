''' <summary>
''' Draws the back-neckline shapes of a garment pattern, with one Friend routine per style, and
''' every routine takes the same four parameters: a back neck point, a back fin length, a layer
''' number and a color. Most routines first select the layer and color on gActiveCAD, then fetch the
''' center-back neck point through GetCbNeckPoint. They derive construction points from udtSetting,
''' udtStyle and udtMeas, then emit lines, arcs and circle markings through AddLineBP, AddArcBP and
''' CircleMarking. The module-level fields are scratch storage shared by all routines, and each
''' routine sets the ones it reads before reading them. Many routines also publish the bottom point
''' and the neck seam length through gdpCbWaistPt and gdBNeckLength for code outside this module.
''' </summary>
Module modNecklineBackStyles

    ''' <summary>
    ''' Scratch points, mostly passed as the middle shaping argument of AddArcBP or used as
    ''' temporary corners.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Scratch outline vertices, and several routines reuse one of them for two different corners
    ''' within a single call.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    ''' <summary>
    ''' Each style reuses these for its own points; in many styles CenterTop is the point below the
    ''' neck that ends the button allowance.
    ''' </summary>
    Dim CenterTop As Point2d
    Dim CenterBottom As Point2d
    Dim BNeckPt As Point2d
    ''' <summary>
    ''' Filled by GetExtensions in the routines that call it.
    ''' </summary>
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' Shared working length that each routine assigns before use: a fixed 12, a third of an edge,
    ''' an arc length or a line length.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Refetched by GetCbNeckPoint at the start of every routine, which matters because
    ''' DrawBackKnottedNeckline shifts its X and DrawBackOvalNeckline resets its Y.
    ''' </summary>
    Dim CbNeckPt As Point2d
    ''' <summary>
    ''' Bottom of the opening on center back; routines copy it into gdpCbWaistPt.
    ''' </summary>
    Dim CbWaistPt As Point2d
    Dim MidShlth As Point2d

    ''' <summary>
    ''' Builds the neckline from three arcs: BNeckPt up to P0, dpP0 to P0, and the center-back neck
    ''' to dpP0, so P0 and dpP0 are the shared joints. X positions come from the global gdpBNeckPt,
    ''' while the first arc starts at the BNeckPt parameter.
    ''' </summary>
    Friend Sub DrawBackBellNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim ArcCenter As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)


        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        ' P0 sits 0.5 less in X than the global neck point plus BNeckWidth, and 2 plus BNeckHeight
        ' above the center-back neck; with both settings 0 and CbNeckPt.Y 20, P0.Y is 22.
        P0.X = gdpBNeckPt.X - 0.5 + udtSetting.BNeckWidth
        P0.Y = CbNeckPt.Y + 2 + udtSetting.BNeckHeight

        dpP1.X = gdpBNeckPt.X - 0.625 + udtSetting.BNeckWidth   ' Additional shape detail to mimic the previous version, will evaluate after Beta testing.
        ' dpP1 is placed one unit above P0 to shape the first arc.
        dpP1.Y = P0.Y + 1
        AddArcBP(BNeckPt, dpP1, P0)

        ' dpP0 is the joint between the two lower arcs, half a unit across and one up from the
        ' center-back neck point.
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y + 1

        dpP1.X = CbNeckPt.X + 1
        dpP1.Y = dpP0.Y

        AddArcBP(dpP0, dpP1, P0)

        ' dpP1 is reassigned here because its earlier value was only needed for the first arc.
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, dpP0)

    End Sub


    ''' <summary>
    ''' Draws a cowl outline with fixed 12-unit legs. CenterBottom is found in three passes, each
    ''' writing over the last, then the facing points P0 and P1 close a four-sided outline with the
    ''' neck point.
    ''' </summary>
    Friend Sub DrawBackCowlNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' The leg length is fixed here rather than read from settings, and it also lands in the
        ' shared LegLength field.
        LegLength = 12

        GetCbNeckPoint(CbNeckPt)

        'Turtleneck Leg Length
        dpP0.X = CbNeckPt.X
        ' dpP0 lies on the center-back X at the measured center-back height udtMeas.Cb, giving
        ' Locate a direction along center back.
        dpP0.Y = udtMeas.Cb

        Locate(CbNeckPt, dpP0, LegLength, CenterBottom)

        ' LinePt rebuilds CenterBottom from CbNeckPt with 45 degrees converted by DEG2RAD, and the
        ' result replaces the Locate output above.
        LinePt(CbNeckPt, CenterBottom, LegLength, DEG2RAD(45), CenterBottom)

        'Side Seam
        Locate(gdpBNeckPt, CenterBottom, LegLength, CenterBottom)

        ' P0 starts FacingWidth from the neck point toward the shoulder point, then LinePt
        ' recomputes it from the neck point using gdRAngle.
        Locate(gdpBNeckPt, gdpBShldPt, udtSetting.FacingWidth, P0)
        LinePt(gdpBNeckPt, P0, udtSetting.FacingWidth, gdRAngle, P0)

        ' The negated FacingWidth places P1 on the CenterBottom to CbNeckPt line, in the opposite
        ' direction from the one a positive distance would give.
        Locate(CenterBottom, CbNeckPt, -udtSetting.FacingWidth, P1)

        DrawMarkings(gdpBNeckPt, CenterBottom)

        ' These four lines close the facing: the center line, the neck point to P0, P0 to P1, and
        ' P1 back to CenterBottom.
        AddLineBP(CenterBottom, CbNeckPt)
        AddLineBP(gdpBNeckPt, P0)
        AddLineBP(P0, P1)
        AddLineBP(CenterBottom, P1)

    End Sub

    ''' <summary>
    ''' Draws two stacked diamond openings on center back between the button point and the waist
    ''' point. Each diamond's outer vertex is the midpoint of its span pushed out by Offset, and a
    ''' one-unit gap centered on MidPoint separates the two.
    ''' </summary>
    Friend Sub DrawBackDoubleDiamondNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Const Margin As Double = 0.25
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d
        Dim Offset As Double

        ' Offset is the sideways reach of each diamond tip; with BNeckWidth 0 it is 2.
        Offset = 2 + udtSetting.BNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' ULength 0, 1 and 4 drop the fin length to 0, so the fin and waist points sit at Y 0 plus
        ' the button allowance, while other lengths keep the caller's value. BackFinLength is
        ' passed ByVal, so the change stays inside this call.
        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        CenterTop.X = CbNeckPt.X
        ' CenterTop drops below the neck by the button width plus one; for example, CbNeckPt.Y 20
        ' and ButtonWidth 0.75 give 18.25.
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        ButtonExtension.X = CbNeckPt.X
        ButtonExtension.Y = BackFinLength
        ' MidPoint is taken between the neck point and the fin point and anchors the gap between
        ' the two diamonds.
        LocateMid(CbNeckPt, ButtonExtension, MidPoint)

        CbWaistPt.X = CbNeckPt.X
        ' CbWaistPt rises above the fin point by the same button allowance used for CenterTop;
        ' with fin length 0 and ButtonWidth 0.75 it sits at Y 1.75.
        CbWaistPt.Y = ButtonExtension.Y + (udtSetting.ButtonWidth + 1)

        ' Publishes the bottom point through gdpCbWaistPt for code outside this module.
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        'Diamond Top
        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        ' The neck seam is an arc from CbNeckPt to BNeckPt shaped by a point half a unit across,
        ' and its length goes into gdBNeckLength.
        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        AddLineBP(CbNeckPt, CenterTop)

        'Center Top Diamond
        P2.X = CbNeckPt.X
        ' P2 and P1 straddle MidPoint by half a unit each; for example, MidPoint.Y 10 gives P2.Y
        ' 10.5 and P1.Y 9.5.
        P2.Y = MidPoint.Y + 0.5
        LocateMid(CenterTop, P2, dpP0)
        ' Shifting the span midpoint by Offset turns the straight span into a diamond tip.
        dpP0.X = dpP0.X + Offset

        AddLineBP(CenterTop, dpP0)
        AddLineBP(dpP0, P2)

        'CenterBottomDiamond
        P1.X = MidPoint.X
        P1.Y = MidPoint.Y - 0.5

        AddLineBP(P2, P1)

        LocateMid(P1, CbWaistPt, dpP0)
        ' The lower diamond repeats the same shift between P1 and the waist point.
        dpP0.X = dpP0.X + Offset

        AddLineBP(P1, dpP0)
        AddLineBP(dpP0, CbWaistPt)

        ' Circle markings flag both gap ends, the button-allowance point, the neck and the waist
        ' point.
        CircleMarking(P1)
        CircleMarking(P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

    End Sub

    ''' <summary>
    ''' Uses the same layout as the double diamond, but each opening is an arc instead of two lines.
    ''' Each arc bows through a point at the absolute X Offset rather than one measured from center
    ''' back.
    ''' </summary>
    Friend Sub DrawBackDoubleKeyholeNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Const Margin As Double = 0.25
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d
        Dim Offset As Double

        ' Offset is an absolute X, not a shift: with gdBodyWidth 10 and BNeckWidth 0 it is -(10 -
        ' 0.25 - 0) = -9.75.
        Offset = -(gdBodyWidth - Margin - udtSetting.BNeckWidth)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        ButtonExtension.X = CbNeckPt.X
        ButtonExtension.Y = BackFinLength
        LocateMid(CbNeckPt, ButtonExtension, MidPoint)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = ButtonExtension.Y + (udtSetting.ButtonWidth + 1)

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        'Keyhole Top
        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        AddLineBP(CbNeckPt, CenterTop)

        'Center Top Keyhole
        dpP1.X = Offset
        ' The upper arc's shaping point sits 0.75 above MidPoint, a quarter beyond the arc's end
        ' P2 at 0.5.
        dpP1.Y = MidPoint.Y + 0.75

        P2.X = CbNeckPt.X
        P2.Y = MidPoint.Y + 0.5

        AddArcBP(CenterTop, dpP1, P2)

        'CenterBottomKeyhole
        P1.X = MidPoint.X
        P1.Y = MidPoint.Y - 0.5

        AddLineBP(P2, P1)

        dpP1.X = Offset
        ' The lower arc mirrors it, shaped 0.75 below MidPoint and ending at the waist point.
        dpP1.Y = MidPoint.Y - 0.75

        AddArcBP(P1, dpP1, CbWaistPt)

        CircleMarking(P1)
        CircleMarking(P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

    End Sub

    'Double pointed neckline
    Friend Sub DrawBackDoublePointedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        ' Builds a two-point outline: lines from BNeckPt and from dpP1 meet at CenterTop, and
        ' lines from dpP1 and from CbWaistPt meet at CenterBottom.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        ' CenterTop is one unit beyond the global neck point's X plus BNeckWidth, and BNeckHeight
        ' above the center-back neck.
        CenterTop.X = gdpBNeckPt.X + 1 + udtSetting.BNeckWidth
        CenterTop.Y = CbNeckPt.Y + udtSetting.BNeckHeight

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CenterTop.Y

        ' CenterBottom sits one unit back in X and half of BNeckDepth below CenterTop; with
        ' BNeckDepth 4 that is 2 lower.
        CenterBottom.X = CenterTop.X - 1
        CenterBottom.Y = CenterTop.Y - udtSetting.BNeckDepth / 2

        ' The waist point is level with CenterBottom on the center-back X and is published through
        ' gdpCbWaistPt.
        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = CenterBottom.Y

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        AddLineBP(BNeckPt, CenterTop)
        AddLineBP(dpP1, CenterTop)
        AddLineBP(dpP1, CenterBottom)
        AddLineBP(CbWaistPt, CenterBottom)


    End Sub

    ''' <summary>
    ''' Draws two triangles on center back. The upper one runs from CenterTop out Offset at the same
    ''' height, then back to just above MidPoint. The lower one runs from just below MidPoint out
    ''' Offset at waist height, then back to the waist point.
    ''' </summary>
    Friend Sub DrawBackDoubleTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Const Margin As Double = 0.25
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d
        Dim Offset As Double

        Offset = 2 + udtSetting.BNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        ButtonExtension.X = CbNeckPt.X
        ButtonExtension.Y = BackFinLength
        LocateMid(CbNeckPt, ButtonExtension, MidPoint)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = ButtonExtension.Y + (udtSetting.ButtonWidth + 1)

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        'Triangle Top
        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        AddLineBP(CbNeckPt, CenterTop)

        'Center Top Triangle
        dpP0.X = CenterTop.X + Offset
        ' dpP0 is level with CenterTop, so the top edge of the upper triangle is horizontal.
        dpP0.Y = CenterTop.Y

        AddLineBP(CenterTop, dpP0)

        P1.X = MidPoint.X
        ' Unlike the diamond routine, P1 here is the upper gap end and P2 the lower one.
        P1.Y = MidPoint.Y + 0.5

        AddLineBP(dpP0, P1)

        'CenterBottomTriangle
        P2.X = MidPoint.X
        P2.Y = MidPoint.Y - 0.5

        AddLineBP(P2, P1)

        ' dpP0 is reassigned as the lower triangle's outer corner, level with the waist point.
        dpP0.X = CbWaistPt.X + Offset
        dpP0.Y = CbWaistPt.Y

        AddLineBP(P2, dpP0)
        AddLineBP(dpP0, CbWaistPt)

        CircleMarking(P1)
        CircleMarking(P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)


    End Sub

    ''' <summary>
    ''' Draws one triangle opening with its wide side at the top: a horizontal edge from CenterTop
    ''' out Margin to P1, then a slanted edge from P1 down to the waist point.
    ''' </summary>
    Friend Sub DrawBackInvertedTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        ' Margin here is a width of 4 plus BNeckWidth, not a small allowance.
        Dim Margin As Double = 4 + udtSetting.BNeckWidth
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d
        Dim HxC As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        ' ULength 0 and 4 measure the opening down from CenterTop by BNeckDepth, and every other
        ' value uses the fin length plus the button allowance. ULength 1 reaches the Else branch
        ' with its fin length already zeroed, so ButtonWidth 0.75 gives CbWaistPt.Y 1.75.
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        'Center Top Triangle
        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)
        ' BClosure 0 draws a plain center-back line, and any other value hands the segment to
        ' DrawCB.
        If udtStyle.BClosure = 0 Then AddLineBP(CbNeckPt, CenterTop) Else DrawCB(CbNeckPt, CenterTop)
        P1.X = CbNeckPt.X + Margin
        P1.Y = CenterTop.Y

        AddLineBP(CenterTop, P1)
        AddLineBP(CbWaistPt, P1)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        ' BClosure 1 and 3 also add the back button extension at the neck; other non-zero values
        ' get DrawCB above but no extension.
        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws half a heart with fixed sizes rather than settings: an arc from CenterTop out to P2,
    ''' and a straight line from P2 back to the waist point.
    ''' </summary>
    Friend Sub DrawBackHeartNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim MidPoint As Point2d
        Dim NecklineWidth As Double = 3

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)

        CenterTop.X = CbNeckPt.X
        ' CenterTop is a fixed 3 below the neck and the waist point 6 below that; with CbNeckPt.Y
        ' 20 they are 17 and 11.
        CenterTop.Y = CbNeckPt.Y - 3
        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = CenterTop.Y - 6
        LocateMid(CenterTop, CbWaistPt, MidPoint)

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        ' P1 shapes the arc a quarter across and a quarter above CenterTop.
        P1.X = CbNeckPt.X + 0.25
        P1.Y = CenterTop.Y + 0.25

        ' P2 is the widest point, NecklineWidth 3 across at MidPoint's height.
        P2.X = CbNeckPt.X + NecklineWidth
        P2.Y = MidPoint.Y

        AddArcBP(CenterTop, P1, P2)

        AddLineBP(CbWaistPt, P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws half a hexagon: from CenterTop across to half width, out to full width at mid height,
    ''' back to half width at waist level, and in to the waist point.
    ''' </summary>
    Friend Sub DrawBackHexagonNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        ' With BNeckWidth 0 the full width is 4, so the flat top and bottom edges end 2 across.
        Dim NecklineWidth As Double = 4 + udtSetting.BNeckWidth
        Dim WaistPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        ' WaistPt is the point LocateMid gives between CenterTop and the waist point, and it sets
        ' the height of the outer corner.
        LocateMid(CenterTop, CbWaistPt, WaistPt)

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        'Center Top Hexagon
        P0.X = CbNeckPt.X + NecklineWidth / 2
        P0.Y = CenterTop.Y
        P1.X = CbNeckPt.X + NecklineWidth / 2
        P1.Y = P0.Y

        AddLineBP(CenterTop, P1)

        P2.X = CbNeckPt.X + NecklineWidth
        P2.Y = WaistPt.Y

        AddLineBP(P1, P2)

        ' P1 is reassigned as the bottom corner only after the top edges use it, so these
        ' assignments and AddLineBP calls depend on their order.
        P1.X = CbNeckPt.X + NecklineWidth / 2
        P1.Y = CbWaistPt.Y

        AddLineBP(P2, P1)
        AddLineBP(CbWaistPt, P1)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws a horseshoe: an arc from CenterTop to a point 5 across, a second arc from there to
    ''' MidPoint, and a line from MidPoint back to the waist point.
    ''' </summary>
    Friend Sub DrawBackHorseshoeNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = udtSetting.ButtonWidth + 0.5
        Dim NecklineWidth As Double = 5
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim WaistPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)


        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        ' This MidPoint takes the back neck point's X and the fin height plus the button
        ' allowance, which is also the waist height.
        MidPoint.X = BNeckPt.X
        MidPoint.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        ' WaistPt is located BNeckDepth from CbNeckPt toward MidPoint, and only its Y is used, as
        ' the height of the widest point P2.
        Locate(CbNeckPt, MidPoint, udtSetting.BNeckDepth, WaistPt)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = MidPoint.Y

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        'Center Top Horseshoe
        dpP0.X = CenterTop.X + 0.25
        dpP0.Y = CenterTop.Y

        P2.X = CenterTop.X + NecklineWidth
        P2.Y = WaistPt.Y

        AddArcBP(CenterTop, dpP0, P2)

        'CenterBottomHorseshoe
        LocatePtArc(P2, dpP0, CenterTop, -0.25, dpP1)

        ' The second arc is shaped by dpP1, which LocatePtArc derives from the first arc with the
        ' value -0.25.
        AddArcBP(P2, dpP1, MidPoint)


        AddLineBP(CbWaistPt, MidPoint)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws a knot opening with a straight neck seam and a triangle: a horizontal edge from
    ''' CenterTop out Margin, then down to CbWaistPt. CbWaistPt sits at the fin length itself, with
    ''' no button allowance.
    ''' </summary>
    Friend Sub DrawBackKnottedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 4 + udtSetting.BNeckWidth
        Dim dbTemp As Double
        Dim MidPoint As Point2d
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d
        Dim HxC As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        CenterTop.X = CbNeckPt.X
        ' CenterTop is a fixed 2 below the neck instead of using ButtonWidth.
        CenterTop.Y = CbNeckPt.Y - 2

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = BackFinLength

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        'Knot Top
        CbNeckPt.X = CbNeckPt.X - 1
        ' CenterTop follows CbNeckPt, which was shifted one unit down in X just above. Because
        ' CbNeckPt is a module field, the shift lasts until the next GetCbNeckPoint call, which
        ' every routine makes first. gdpCbWaistPt was already published with the unshifted X.
        CenterTop.X = CbNeckPt.X

        AddLineBP(CbNeckPt, BNeckPt)
        ' The neck length is a straight-line length here, matching the straight seam.
        gdBNeckLength = LINELENGTH(CbNeckPt, BNeckPt)

        AddLineBP(CbNeckPt, CenterTop)

        P1.X = CbNeckPt.X + Margin
        P1.Y = CenterTop.Y

        AddLineBP(CenterTop, P1)
        AddLineBP(CbWaistPt, P1)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        ' A separate 2 by 2 knot piece is added on the lyYFront layer unless giComponentFlag is 2.
        If giComponentFlag <> 2 Then RectangleTemplate(2, 2, "Knot", lyYFront, colYFront)

    End Sub

    ''' <summary>
    ''' Draws only two lines: one from BNeckPt to the button point, and one across to center back.
    ''' No neck seam is drawn and gdBNeckLength is not set here.
    ''' </summary>
    Friend Sub DrawBackLacedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim ButtonExtension As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        ButtonExtension.X = BNeckPt.X
        ButtonExtension.Y = BackFinLength
        ' After both assignments ButtonExtension.Y is the fin length plus ButtonWidth plus 1.
        ButtonExtension.Y = BackFinLength + (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = ButtonExtension.Y
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        AddLineBP(BNeckPt, ButtonExtension)

        dpP0.X = CbNeckPt.X
        dpP0.Y = ButtonExtension.Y

        AddLineBP(dpP0, ButtonExtension)

    End Sub

    ''' <summary>
    ''' Draws an open cowl: lines join CenterTop, P1 and the shifted waist point into a V, plus a
    ''' line from the waist point to the fin point.
    ''' </summary>
    Friend Sub DrawBackOpenCowlNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 4 + udtSetting.BNeckWidth
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        ButtonExtension.X = CbNeckPt.X
        ButtonExtension.Y = BackFinLength

        ' With BNeckWidth 0, Margin is 4; with udtMeas.Cb 16, the waist point is 8 below the neck
        ' and 4 less in X than center back.
        CbWaistPt.X = CbNeckPt.X - Margin
        CbWaistPt.Y = CbNeckPt.Y - udtMeas.Cb / 2
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y


        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        ' P1 mirrors the waist point across center back at the same height.
        P1.X = CbNeckPt.X + Margin
        P1.Y = CbWaistPt.Y

        AddLineBP(CenterTop, P1)
        AddLineBP(CbWaistPt, P1)
        AddLineBP(CbWaistPt, ButtonExtension)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws three scallops along the slanted edge from CenterTop to P1, then closes with a line
    ''' from P1 back to the waist point.
    ''' </summary>
    Friend Sub DrawBackOpenScallopedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 5
        Dim WaistLength As Double
        Dim ArcCenter As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Unlike the other styles, every ULength other than 0, 1 or 4 replaces the caller's fin
        ' length with udtSetting.RaiseWaist.
        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
            Case Else
                BackFinLength = udtSetting.RaiseWaist
        End Select

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)


        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        P1.X = CbNeckPt.X + Margin
        P1.Y = CbWaistPt.Y
        ' The slanted edge is cut into thirds, with P2 and P3 at one third and two thirds; an edge
        ' of 12 gives LegLength 4, so P2 and P3 are at 4 and 8.
        LegLength = LINELENGTH(CenterTop, P1) / 3

        Locate(CenterTop, P1, LegLength, P2)
        LocateMid(CenterTop, P2, dpP0)
        ' Each scallop's shaping point is its span midpoint pushed 1 in X, so all three bow the
        ' same way.
        dpP0.X = dpP0.X + 1

        AddArcBP(CenterTop, dpP0, P2)

        Locate(CenterTop, P1, LegLength * 2, P3)
        LocateMid(P2, P3, dpP0)
        dpP0.X = dpP0.X + 1

        AddArcBP(P2, dpP0, P3)

        LocateMid(P3, P1, dpP0)
        dpP0.X = dpP0.X + 1

        AddArcBP(P3, dpP0, P1)

        AddLineBP(CbWaistPt, P1)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub


    ''' <summary>
    ''' Draws a rectangular opening half of NecklineWidth wide, from CenterTop down to the waist
    ''' point.
    ''' </summary>
    Friend Sub DrawBackOpenSquareNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim WaistPt As Point2d
        Dim NecklineWidth As Double = 4 + udtSetting.BNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        LocateMid(CenterTop, CbWaistPt, WaistPt)

        ' With BNeckWidth 0 the width is 4, so P1 and P2 sit 2 across.
        P1.X = CbNeckPt.X + NecklineWidth / 2
        P1.Y = CenterTop.Y

        P2.X = CbNeckPt.X + NecklineWidth / 2
        P2.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        AddLineBP(CenterTop, P1)
        AddLineBP(P1, P2)
        AddLineBP(CbWaistPt, P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws an oval from two arcs meeting at dpP2, between the button point below the neck and
    ''' WaistPt a further BNeckDepth down.
    ''' </summary>
    Friend Sub DrawBackOvalNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 3
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d

        ' Unlike most routines, this one makes no SetLayer or SetColor call.
        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        'Cannot have a lower neckpoint than the cb waist.
        CbNeckPt.Y = udtMeas.Cb - 0.5

        ButtonExtension.X = CbNeckPt.X
        ' For example, udtMeas.Cb 17 puts CbNeckPt.Y at 16.5, ButtonWidth 0.75 puts
        ' ButtonExtension.Y at 14.75, and BNeckDepth 4 puts WaistPt.Y at 10.75.
        ButtonExtension.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)
        WaistPt.X = CbNeckPt.X
        WaistPt.Y = ButtonExtension.Y - udtSetting.BNeckDepth
        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = WaistPt.Y
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)
        If udtStyle.BClosure = 0 Then AddLineBP(CbNeckPt, ButtonExtension) Else DrawCB(CbNeckPt, ButtonExtension)

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = ButtonExtension.Y
        ' dpP2 is the oval's widest point, BNeckDepth plus 1 across and half of BNeckDepth below
        ' the button point; with the numbers above it is 5 across at Y 12.75.
        dpP2.X = CbNeckPt.X + (udtSetting.BNeckDepth + 1)
        dpP2.Y = ButtonExtension.Y - udtSetting.BNeckDepth / 2

        AddArcBP(ButtonExtension, dpP1, dpP2)

        dpP1.X = WaistPt.X + 0.5
        dpP1.Y = WaistPt.Y
        AddArcBP(WaistPt, dpP1, dpP2)

        CircleMarking(ButtonExtension)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws a petal. The neck arc is trimmed to start at arcmidpt, and curved edges from arcmidpt
    ''' and from PetalBase meet at the tip P2. A small arc joins the waist point to PetalBase.
    ''' </summary>
    Friend Sub DrawBackPetalNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim ArcCenter As Point2d
        Dim arcmidpt As Point2d
        Dim PetalBase As Point2d
        Dim Margin As Double = 3

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y
        ' LegLength briefly holds the full neck arc length. LocatePtArc finds arcmidpt and P1 on
        ' that arc from the values 1 and 1.25, and gdBNeckLength is measured from arcmidpt only.
        LegLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)
        LocatePtArc(CbNeckPt, dpP1, BNeckPt, 1, arcmidpt)
        LocatePtArc(CbNeckPt, dpP1, BNeckPt, 1.25, P1)

        gdBNeckLength = LENGTHOFARC(arcmidpt, P1, BNeckPt)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = BackFinLength

        ' The output argument is CbWaistPt itself, so its fin-height value is replaced by the
        ' point LocateMid gives between it and the neck point.
        LocateMid(CbNeckPt, CbWaistPt, CbWaistPt)

        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        LegLength = LINELENGTH(CbNeckPt, CbWaistPt)
        ' ArcCenter is a quarter of the neck-to-waist distance from the neck, and only its Y is
        ' used, as PetalBase's height.
        Locate(CbNeckPt, CbWaistPt, LegLength / 4, ArcCenter)

        PetalBase.X = CbNeckPt.X + 0.25
        PetalBase.Y = ArcCenter.Y

        LocateMid(arcmidpt, PetalBase, P0)
        Locate(P0, arcmidpt, Margin, P2)
        ' P2 starts Margin (3) from P0 toward arcmidpt, then LinePt recomputes it from P0 with
        ' -gdRAngle, the opposite sign to the angle DrawBackScallopedNeckline passes.
        LinePt(P0, P2, Margin, -gdRAngle, P2)

        AddArcBP(arcmidpt, P1, BNeckPt)

        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbWaistPt.Y + 0.25
        AddArcBP(CbWaistPt, dpP1, PetalBase)

        dpP1.X = arcmidpt.X + 1
        dpP1.Y = arcmidpt.Y - 0.25
        AddArcBP(arcmidpt, dpP1, P2)

        dpP1.X = PetalBase.X + 1
        dpP1.Y = PetalBase.Y - 0.25
        AddArcBP(PetalBase, dpP1, P2)
    End Sub

    ''' <summary>
    ''' Two straight lines from the back neck point and the center-back neck meet at dpP1. dpP1 is
    ''' 0.5 less in X than the global neck point plus BNeckWidth, and 1 plus BNeckHeight above the
    ''' center-back neck.
    ''' </summary>
    Friend Sub DrawBackPointedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        dpP1.X = gdpBNeckPt.X - 0.5 + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y + 1 + udtSetting.BNeckHeight

        AddLineBP(BNeckPt, dpP1)
        AddLineBP(CbNeckPt, dpP1)

    End Sub

    ''' <summary>
    ''' Draws the same rectangle as DrawBackOpenSquareNeckline, but the two outer corners are cut
    ''' back one unit each way and rounded with arcs.
    ''' </summary>
    Friend Sub DrawBackRoundedSquareNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim WaistPt As Point2d
        Dim NecklineWidth As Double = 4 + udtSetting.BNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        LocateMid(CenterTop, CbWaistPt, WaistPt)

        P1.X = CbNeckPt.X + NecklineWidth / 2
        P1.Y = CenterTop.Y

        P2.X = CbNeckPt.X + NecklineWidth / 2
        P2.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If


        ' At the top corner, the straight edge stops 1 short of P1 at dpP0, and an arc turns down
        ' to P3, 1 below P1, shaped a quarter above P3.
        dpP0.X = P1.X - 1
        dpP0.Y = P1.Y
        P3.X = P1.X
        P3.Y = P1.Y - 1

        AddLineBP(CenterTop, dpP0)

        dpP1.X = P3.X
        dpP1.Y = P3.Y + 0.25

        AddArcBP(dpP0, dpP1, P3)

        ' At the bottom corner, dpP0 is 1 short of P2 and dpP2 is 1 above it, and the arc's
        ' shaping point is a quarter along the bottom edge.
        dpP0.X = P2.X - 1
        dpP0.Y = P2.Y
        dpP2.X = P2.X
        dpP2.Y = P2.Y + 1

        dpP1.X = dpP0.X + 0.25
        dpP1.Y = dpP0.Y

        AddArcBP(dpP0, dpP1, dpP2)

        ' The side edge runs between the two rounded corners, and the bottom edge ends where the
        ' corner starts rather than at P2.
        AddLineBP(P3, dpP2)
        AddLineBP(CbWaistPt, dpP0)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Replaces the neck seam with three scallops. The line from the center-back neck to BNeckPt is
    ''' split into thirds at Center2 and Center1, and each third bows through a point Margin from
    ''' its start.
    ''' </summary>
    Friend Sub DrawBackScallopedNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Center1 As Point2d
        Dim Center2 As Point2d
        Dim Margin As Double = 0.25

        GetCbNeckPoint(CbNeckPt)

        LegLength = LINELENGTH(CbNeckPt, BNeckPt)

        ' With LegLength 6, Center2 is 2 from the center-back neck and Center1 is 2 from BNeckPt,
        ' leaving three spans of 2.
        Locate(CbNeckPt, BNeckPt, LegLength / 3, Center2)
        Locate(BNeckPt, CbNeckPt, LegLength / 3, Center1)

        Locate(CbNeckPt, Center2, Margin, P0)
        Locate(Center2, Center1, Margin, P1)
        Locate(Center1, BNeckPt, Margin, P2)

        ' LinePt rebuilds each shaping point at Margin and gdRAngle from its span's start, so all
        ' three scallops bow to the same side.
        LinePt(P0, CbNeckPt, Margin, gdRAngle, P0)
        LinePt(P1, Center2, Margin, gdRAngle, P1)
        LinePt(P2, Center1, Margin, gdRAngle, P2)

        AddArcBP(CbNeckPt, P0, Center2)
        AddArcBP(Center2, P1, Center1)
        ' The last arc is listed from BNeckPt to Center1, the reverse of the span order used to
        ' build P2.
        AddArcBP(BNeckPt, P2, Center1)

    End Sub

    ''' <summary>
    ''' Replaces the neck seam with a single spike: straight pieces run in from each end for
    ''' SideLength, and two lines meet at the tip P1, which is built off their midpoint.
    ''' </summary>
    Friend Sub DrawBackStarNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim ArcEndPt1 As Point2d
        Dim ArcEndPt2 As Point2d
        ' SideLength is half of BNeckDepth; for example, BNeckDepth 4 leaves 2-unit straight
        ' pieces at each end.
        Dim SideLength As Double = udtSetting.BNeckDepth / 2

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        '       Basic Line Length
        Locate(BNeckPt, CbNeckPt, SideLength, ArcEndPt2)
        Locate(CbNeckPt, BNeckPt, SideLength, ArcEndPt1)

        '       Angle and Centerpoint
        LocateMid(ArcEndPt2, ArcEndPt1, P0)
        Locate(P0, ArcEndPt2, SideLength, P1)
        ' P1 starts SideLength from P0 toward ArcEndPt2, then LinePt recomputes it from P0 with
        ' -gdRAngle.
        LinePt(P0, P1, SideLength, -gdRAngle, P1)


        '       Draw Star
        AddLineBP(ArcEndPt2, P1)
        AddLineBP(P1, ArcEndPt1)
        AddLineBP(BNeckPt, ArcEndPt2)
        AddLineBP(CbNeckPt, ArcEndPt1)

    End Sub

    ''' <summary>
    ''' A straight line from the back neck point to dpP1 and an arc from the center-back neck to
    ''' dpP1 form the curve. Unlike DrawBackPointedNeckline, dpP1 takes its X from the BNeckPt
    ''' parameter rather than gdpBNeckPt.
    ''' </summary>
    Friend Sub DrawBackSweetheartNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetCbNeckPoint(CbNeckPt)

        dpP1.X = BNeckPt.X - 0.5 + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y + 1 + udtSetting.BNeckHeight

        AddLineBP(BNeckPt, dpP1)

        ' The arc's shaping point is a quarter across and a quarter up from the center-back neck.
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y + 0.25
        AddArcBP(CbNeckPt, dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws a teardrop: a straight edge from CenterTop to P2, which is 3 across at the opening's
    ''' mid height, and an arc from the waist point back up to P2.
    ''' </summary>
    Friend Sub DrawBackTeardropNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim WaistPt As Point2d
        Dim NecklineWidth As Double = 3

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select


        GetCbNeckPoint(CbNeckPt)
        GetExtensions(FExtension, BExtension)

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        LocateMid(CenterTop, CbWaistPt, WaistPt)

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If

        P2.X = CbNeckPt.X + NecklineWidth
        P2.Y = WaistPt.Y

        AddLineBP(CenterTop, P2)

        P1.X = CbWaistPt.X + 0.25
        P1.Y = CbWaistPt.Y

        ' The arc is shaped by P1, a quarter across from the waist point, so it leaves center back
        ' nearly level.
        AddArcBP(CbWaistPt, P1, P2)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws a triangle opening with its wide side at the bottom: P1 is Margin across at waist
    ''' height, so the lines from CenterTop and from the waist point meet there.
    ''' DrawBackInvertedTriangleNeckline puts the same point at CenterTop's height instead.
    ''' </summary>
    Friend Sub DrawBackTriangleNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 4 + udtSetting.BNeckWidth
        Dim ButtonExtension As Point2d
        Dim WaistPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CbNeckPt)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        CenterTop.X = CbNeckPt.X
        CenterTop.Y = CbNeckPt.Y - (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        If udtStyle.ULength = 0 Or udtStyle.ULength = 4 Then    'normal Or Hanging
            CbWaistPt.Y = CenterTop.Y - udtSetting.BNeckDepth
        Else
            CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        End If
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BNeckPt)

        If udtStyle.BClosure = 0 Then
            AddLineBP(CbNeckPt, CenterTop)
        Else
            DrawCB(CbNeckPt, CenterTop)
        End If
        ' With BNeckWidth 0, P1 is 4 across center back.
        P1.X = CbNeckPt.X + Margin
        P1.Y = CbWaistPt.Y
        AddLineBP(CenterTop, P1)
        AddLineBP(CbWaistPt, P1)

        CircleMarking(CenterTop)
        CircleMarking(CbNeckPt)
        CircleMarking(CbWaistPt)
        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CbNeckPt)  'Back Button Extension for Diamond
        End Select

    End Sub

    ''' <summary>
    ''' Draws lines from the back neck point to a side point pushed NecklineWidth across, then down
    ''' to CenterBottom, then across to the waist point.
    ''' </summary>
    Friend Sub DrawBackWideDiamondNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim MidPoint As Point2d
        Dim NecklineWidth As Double = 4 + udtSetting.BNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        ' CenterBottom.X is absolute, not measured from center back: with gdBodyWidth 10 and
        ' NeckWidth 3 it is -(10 - 3 - 0.5) = -6.5. Its Y matches the waist point.
        CenterBottom.X = -(gdBodyWidth - udtSetting.NeckWidth - 0.5)
        CenterBottom.Y = BackFinLength + (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)

        LocateMid(CbNeckPt, CenterBottom, MidPoint)
        ' The point LocateMid gives between the neck and CenterBottom is pushed NecklineWidth in X
        ' to form the side point; with BNeckWidth 0 the push is 4.
        MidPoint.X = MidPoint.X + NecklineWidth
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        AddLineBP(BNeckPt, MidPoint)
        AddLineBP(MidPoint, CenterBottom)
        AddLineBP(CenterBottom, CbWaistPt)

    End Sub

    ''' <summary>
    ''' Draws a wide V: a line from the back neck point to CenterBottom and one across to the waist
    ''' point, using the same absolute CenterBottom as DrawBackWideDiamondNeckline.
    ''' </summary>
    Friend Sub DrawWideVeeBackStyle(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Margin As Double = 1

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.ULength
            Case 0, 1, 4
                'normal ribbed band
                BackFinLength = 0
        End Select

        GetCbNeckPoint(CbNeckPt)

        ' With ULength 0, 1 or 4 the fin length is 0, so CenterBottom and the waist point share Y
        ' ButtonWidth plus 1; for example, 1.75 for ButtonWidth 0.75.
        CenterBottom.X = -(gdBodyWidth - udtSetting.NeckWidth - 0.5)
        CenterBottom.Y = BackFinLength + (udtSetting.ButtonWidth + 1)

        CbWaistPt.X = CbNeckPt.X
        CbWaistPt.Y = BackFinLength + (udtSetting.ButtonWidth + 1)
        gdpCbWaistPt.X = CbWaistPt.X
        gdpCbWaistPt.Y = CbWaistPt.Y

        AddLineBP(BNeckPt, CenterBottom)
        AddLineBP(CenterBottom, CbWaistPt)

    End Sub

End Module
