' Draws armhole finishing pieces into the active CAD drawing. The pieces are a straight bias
' binding strip, front and back armhole facings for a darted and a dartless sheath, and front and
' back facings for combination pieces whose layer and color the caller supplies. Each facing
' routine gathers measurements through shared Get/Calc helpers and rebuilds the shoulder, armhole
' and side points in module-level fields. It then draws the outer armhole curve and an inner edge
' placed using udtSetting.FacingWidth. Because the fields are shared, each routine reassigns what
' it reads. Both sheath front routines end by calling SheathArmholeBackFacing, which overwrites
' ShoulderPt, NeckPt, UarmMid, ArmscyeTop and P2 for the back piece.
Option Strict Off
Option Explicit On
Module modArmholeFacings
    ''' <summary>
    ''' Working points and measurements shared by the routines below; values persist between calls,
    ''' so any field a routine does not reassign still holds what an earlier routine left.
    ''' </summary>
    Private BArmDepth As Point2d, NeckPt As Point2d, ShoulderPt As Point2d
    Private BShldNeck As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d
    Private LArmMid As Point2d
    Private SideDartCenter As Point2d, SideDartPt As Point2d
    Private SideTop As Point2d, SideBottom As Point2d, FArmDepth As Point2d
    Private FHip As Double, BHip As Double
    Private BChest As Double
    Private BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reused for line ends, grainline ends and label positions; each use sets them
    ''' immediately before the call.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Private FChest As Double, Depth As Double, FWaist As Double
    Private FSideWaist As Point2d
    Private Int1 As Point2d, Int2 As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
    Private BustAdj As Double, BWaist As Double
    Private FUDartPoint As Point2d, FLDartPoint As Point2d
    ''' <summary>
    ''' Draws the binding as four separate segments forming a rectangle 1 wide and as tall as the
    ''' combined front and back armhole lengths, starting at the origin. For example, lengths 9 and
    ''' 8 give a 1 by 17 strip. A bias grainline and the label follow, with seams only when SeamAll
    ''' is positive.
    ''' </summary>
    Friend Sub BoundArmholeFacing()

        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1
        dpP1.Y = gdFArmLength + gdBArmLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = 1
        dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The grainline sits 0.75 across the strip, from height 2 to 3.25, drawn at the negative
        ' 45 degree angle constant.
        dpP0.X = 0.75
        dpP0.Y = 2
        dpP1.X = 0.75
        dpP1.Y = 3.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Armhole Binding"
        DrawText(dpP0, lySleeve)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lySleeve, colSleeve, False)
        End If
    End Sub
    ''' <summary>
    ''' Builds the darted sheath's front facing on lySleeve, then draws the back facing by calling
    ''' SheathArmholeBackFacing at the end.
    ''' </summary>
    Friend Sub SheathArmholeFacingFront()

        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)
        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' CalcSheathSideBustDart fills FSideWaist and FArmDepth. FArmDepth.Y then grows by twice
        ' BustAdj (0.25 adds 0.5), and the side seam length is measured after that, so it includes
        ' the adjustment.
        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        Depth = udtMeas.Cb / 2
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        ' With a positive ShoulderLength the shoulder point is raised 0.25 first; Locate writes
        ' its result back into ShoulderPt, so every armhole point below is based on the adjusted
        ' shoulder.
        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        End If
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        ' ArmscyeTop lands 0.375 right of the shoulder less FChestWidth, and halfway down from the
        ' shoulder to the arm depth plus FChestLevel. For example, shoulder Y 16 and depth Y 8
        ' with level 0.5 give 12.5.
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
        ' The smaller of gdFShLth and FacingWidth is passed, so a facing width of 2 on a shoulder
        ' length of 1.5 uses 1.5.
        If gdFShLth < udtSetting.FacingWidth Then
            Locate(ShoulderPt, NeckPt, gdFShLth, P0)
        Else
            Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, P0)
        End If
        AddLineBP(P0, ShoulderPt)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' The inner edge points come from the upper armhole with the negative right-angle constant
        ' and FacingWidth. P3 serves as the top end of the inner line and later as the end of the
        ' lower inner curve.
        LinePt(UarmMid, ShoulderPt, 0.25, -gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 0.25, P3)
        LinePt(ArmscyeTop, P3, 0.25, -gdRAngle, P3)
        Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        dpP0.X = ArmscyeTop.X + (udtSetting.FacingWidth / 2)
        dpP0.Y = ArmscyeTop.Y + 2
        dpP1.X = ArmscyeTop.X + (udtSetting.FacingWidth / 2)
        dpP1.Y = ArmscyeTop.Y - 1
        DrawGrainline(dpP0, dpP1)
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        ' FSideWaist is overwritten by the Locate result taken from FArmDepth with FacingWidth,
        ' and the side line is then drawn only to that point.
        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
        LinePt(LArmMid, FArmDepth, 0.25, gdRAngle, P2)
        Locate(LArmMid, P2, udtSetting.FacingWidth, P2)
        ' P2 is moved 0.25 in X and set FacingWidth below LArmMid to become the middle point of
        ' the inner arc from FSideWaist to P3.
        P2.X = P2.X + 0.25
        P2.Y = LArmMid.Y - udtSetting.FacingWidth
        AddArcBP(FSideWaist, P2, P3)
        ' The front marks the armhole notch with a filled rectangle; the back pieces use a filled
        ' circle.
        FilledRectangleMarking(ArmscyeTop)
        AddLineBP(FArmDepth, FSideWaist)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lySleeve, colSleeve, True)
        End If
        dpP0.X = ArmscyeTop.X + (0.5)
        dpP0.Y = ShoulderPt.Y - (1)
        gsPieceName = "Armhole Facing Front"
        DrawText(dpP0, lySleeve)
        ' This call must stay last, because the back routine overwrites the shared shoulder and
        ' armhole fields the front used.
        SheathArmholeBackFacing()
    End Sub
    ''' <summary>
    ''' Draws the back facing on lyUSleeve. BArmDepth.X is minus the body width less the back chest,
    ''' so 20 and 9 give -11. Y comes from the stored back arm depth point.
    ''' </summary>
    Friend Sub SheathArmholeBackFacing()

        gActiveCAD.SetLayer(-1, lyUSleeve)
        gActiveCAD.SetColor(-1, colUSleeve)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = gdpBArmDepth.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ' Unlike the front there is no 0.25 raise. The back mirrors the front offsets, putting
        ' ArmscyeTop 0.375 left of the shoulder plus BChestWidth.
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        If gdFShLth < udtSetting.FacingWidth Then
            Locate(ShoulderPt, NeckPt, gdFShLth, BShldNeck)
        Else
            Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, BShldNeck)
        End If
        AddLineBP(BShldNeck, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' The positive right-angle constant is used here where the front uses the negative one.
        ' The inner edge is then two straight lines, from BShldNeck to P2 and from P2 to a point
        ' FacingWidth left of ArmscyeTop.
        LinePt(UarmMid, ShoulderPt, 0.25, gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)
        AddLineBP(BShldNeck, P2)
        dpP1.X = ArmscyeTop.X - (udtSetting.FacingWidth)
        dpP1.Y = ArmscyeTop.Y
        AddLineBP(P2, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' The lower armhole arc passes through a point 0.25 below ArmscyeTop on its way to
        ' BArmDepth.
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        FilledCircleMarking(ArmscyeTop)
        ' A WaistFit of 3 gives BSideWaist the same X as BArmDepth, so the side line is vertical.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - (udtSetting.FacingWidth)
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - (udtSetting.FacingWidth)
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' The inner lower curve starts FacingWidth left of ArmscyeTop and ends at the shortened
        ' BSideWaist.
        AddArcBP(dpP0, dpP1, BSideWaist)
        dpP0.X = ArmscyeTop.X - 1
        dpP0.Y = ArmscyeTop.Y + 1
        dpP1.X = ArmscyeTop.X - 1
        dpP1.Y = ArmscyeTop.Y - 2
        DrawGrainline(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSleeve, colUSleeve, True)
        End If
        dpP0.X = UarmMid.X - (udtSetting.FacingWidth - 0.5)
        dpP0.Y = P2.Y
        gsPieceName = "Armhole Facing Back"
        DrawText(dpP0, lyUSleeve)
        ' SeparatePieces is called with the point (-4, 0) only after all back geometry and the
        ' label are on lyUSleeve.
        dpP0.X = -4
        dpP0.Y = 0
        SeparatePieces(lyUSleeve, dpP0)
    End Sub
    ''' <summary>
    ''' Front facing for the dartless sheath. With no side dart, FSideWaist comes from
    ''' GetFrontSideWaist, and FArmDepth is found with Armdrop on the line from (-FChest, Depth) to
    ''' (-FHip, 0). Depth is half of Cb, so Cb 17 gives 8.5.
    ''' </summary>
    Friend Sub SheathNoDartArmholeFacingFront()

        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        Depth = udtMeas.Cb / 2
        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -FHip
        dpP1.Y = 0
        Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        End If
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)
        ' Here P0 is taken toward the stored neck point with the full FacingWidth, without the
        ' gdFShLth cap the darted front uses.
        Locate(ShoulderPt, gdpFNeckPt, udtSetting.FacingWidth, P0)
        ShoulderPt.Y = ShoulderPt.Y
        AddLineBP(P0, ShoulderPt)
        dpP1.X = ShoulderPt.X + 0.125
        dpP1.Y = ShoulderPt.Y - 0.75
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        LinePt(UarmMid, ShoulderPt, 0.25, -gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 0.25, P3)
        LinePt(ArmscyeTop, P3, 0.25, -gdRAngle, P3)
        Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)
        dpP0.X = ArmscyeTop.X + (udtSetting.FacingWidth / 2)
        dpP0.Y = ArmscyeTop.Y + 2
        dpP1.X = ArmscyeTop.X + (udtSetting.FacingWidth / 2)
        dpP1.Y = ArmscyeTop.Y - 2
        DrawGrainline(dpP0, dpP1)
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        LocatePtArc(FArmDepth, LArmMid, ArmscyeTop, udtSetting.FacingWidth, P2)
        LinePt(FArmDepth, P2, udtSetting.FacingWidth, -gdRAngle, P2)
        FilledRectangleMarking(ArmscyeTop)
        ' The lower inner curve runs from the shortened FSideWaist through a point 0.25 right of
        ' it to P3.
        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
        AddLineBP(FArmDepth, FSideWaist)
        dpP2.X = FSideWaist.X + 0.25
        dpP2.Y = FSideWaist.Y
        AddArcBP(FSideWaist, dpP2, P3)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lySleeve, colSleeve, True)
        End If
        dpP0.X = ShoulderPt.X + (0.5)
        dpP0.Y = ShoulderPt.Y - (1)
        gsPieceName = "Armhole Facing Front"
        DrawText(dpP0, lySleeve)
        SheathArmholeBackFacing()
    End Sub
    ''' <summary>
    ''' Combination front facing drawn on the caller's layer and color. No seams, label or back
    ''' piece are added. TARMTIP is set FacingWidth below the center front neck point, so neck Y 15
    ''' and width 2 give 13.
    ''' </summary>
    Friend Sub ComboSheathArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim TanAngle As Double = 0
        Dim FUDartPt As New Point2d
        Dim TARMTIP As New Point2d, FNeckPt As New Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(FNeckPt)
        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPt, dpP0)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        TanAngle = CalcAngle(FUDartPt, SideTop, SideBottom)
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
        Depth = udtMeas.Cf / 3 * 2
        TARMTIP.X = FNeckPt.X
        TARMTIP.Y = FNeckPt.Y - udtSetting.FacingWidth
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        End If
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        If gdFShLth < udtSetting.FacingWidth Then
            Locate(ShoulderPt, NeckPt, gdFShLth, P0)
        Else
            Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, P0)
        End If
        ' CalcFrontArmhole supplies UarmMid, ArmscyeTop and LArmMid from FArmDepth for the arcs
        ' drawn next.
        CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 0.25, P3)
        LinePt(ArmscyeTop, P3, 0.25, -gdRAngle, P3)
        Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
        ' Setting P3 to TARMTIP's level makes the top of the inner edge meet the closing lines at
        ' that height.
        P3.Y = TARMTIP.Y
        ' FArmDepth is replaced by a point found on the lower arc with gdFArmBot before the arc is
        ' drawn, so the arc, the side line and the Locate call all use the new point.
        LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, gdFArmBot, FArmDepth)
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        dpP2.X = LArmMid.X
        dpP2.Y = LArmMid.Y - udtSetting.FacingWidth
        ' P0 is reused here as the middle point of the inner lower arc from FSideWaist to P3.
        LocatePtArc(FArmDepth, LArmMid, ArmscyeTop, udtSetting.FacingWidth, P0)
        LinePt(P0, FArmDepth, udtSetting.FacingWidth, gdRAngle, P0)
        FilledRectangleMarking(ArmscyeTop)
        ' For WaistFit 1 the side waist X is minus FHip less 0.75, less a further 1.25, so FHip 10
        ' gives -10. For 3 it is minus FChest. Other values keep the point from
        ' CalcSheathSideBustDart.
        Select Case udtStyle.WaistFit
            Case 1
                FSideWaist.X = -(FHip - 0.75) - 1.25
                FSideWaist.Y = 0
            Case 3
                FSideWaist.X = -FChest
                FSideWaist.Y = 0
        End Select
        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
        AddLineBP(FArmDepth, FSideWaist)
        AddArcBP(FSideWaist, P0, P3)
        ' Both cases draw the same two closing lines; the placket cases first move TARMTIP
        ' FacingWidth toward negative X.
        Select Case udtStyle.UClosure
            Case 3, 4   ' plackets
                TARMTIP.X = FNeckPt.X - udtSetting.FacingWidth
                dpP0.X = P3.X
                dpP0.Y = TARMTIP.Y
                AddLineBP(P3, dpP0)
                AddLineBP(TARMTIP, dpP0)
            Case Else
                dpP0.X = P3.X
                dpP0.Y = TARMTIP.Y
                AddLineBP(P3, dpP0)
                AddLineBP(TARMTIP, dpP0)
        End Select
    End Sub
    ''' <summary>
    ''' Combination back facing on the caller's layer and color. ShoulderPt is replaced by the
    ''' Locate result from the stored back neck and shoulder points with gdFShLth, and LArmMid sits
    ''' 0.25 below ArmscyeTop.
    ''' </summary>
    Friend Sub ComboSheathArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim BNeckPt As New Point2d, BSHLDPT As New Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCbNeckPoint(BNeckPt)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = gdpBArmDepth.X
        BArmDepth.Y = gdpBArmDepth.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        BSHLDPT.X = BNeckPt.X
        BSHLDPT.Y = BNeckPt.Y - udtSetting.FacingWidth
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        LinePt(UarmMid, ShoulderPt, 0.25, gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)
        ' Giving P2 the Y of BSHLDPT makes the closing line from BSHLDPT to P2 horizontal, at
        ' FacingWidth below the center back neck.
        P2.Y = BSHLDPT.Y
        dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth
        dpP1.Y = ArmscyeTop.Y
        AddLineBP(P2, dpP1)
        FilledCircleMarking(ArmscyeTop)
        ' A WaistFit of 3 keeps the side vertical. Otherwise X is minus the body width less (BHip
        ' minus 0.75), so 20 and 10 give -10.75.
        Select Case udtStyle.WaistFit
            Case 3
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = 0
            Case Else
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = 0
        End Select
        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - udtSetting.FacingWidth
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(dpP0, dpP1, BSideWaist)
        Select Case udtStyle.BClosure
            Case 3, 4
                BSHLDPT.X = BNeckPt.X
                AddLineBP(BSHLDPT, P2)
            Case Else
                AddLineBP(BSHLDPT, P2)
        End Select
    End Sub
    ''' <summary>
    ''' Combination dartless front on the caller's layer and color.
    ''' </summary>
    Friend Sub ComboNoDartArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim FNeckPt As New Point2d, TARMTIP As New Point2d
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(FNeckPt)
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        ' The Cf term cancels, leaving Depth equal to half of Cb less 0.625, so Cb 17 gives 7.875.
        Depth -= (Depth + 1) - (udtMeas.Cb / 2) - 0.375
        TARMTIP.X = FNeckPt.X
        TARMTIP.Y = FNeckPt.Y - udtSetting.FacingWidth
        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -FHip
        dpP1.Y = 0
        Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
        ' A fixed 0.5 is added to FArmDepth.Y here instead of the BustAdj-based amount the sheath
        ' fronts use.
        FArmDepth.Y = FArmDepth.Y + 0.5
        ' This first choice is partly redone below. WaistFit 1 gets the same value again, 3
        ' becomes minus FChest, and any other value keeps the minus FHip less 0.75 set here.
        Select Case udtStyle.WaistFit
            Case 3   ' straight
                FSideWaist.X = FArmDepth.X
            Case Else
                FSideWaist.X = -(FHip - 0.75)
        End Select
        FSideWaist.Y = 0
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        CalcFrontShoulderPt(NeckPt, ShoulderPt)
        ' UarmMid and LArmMid from CalcFrontArmhole are replaced right after. LArmMid ends up
        ' level with FArmDepth and 0.25 right of it, so the arcs take only ArmscyeTop from that
        ' call.
        CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeTop)
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        LArmMid.X = FArmDepth.X + 0.25
        LArmMid.Y = FArmDepth.Y
        dpP1.X = ShoulderPt.X + 0.125
        dpP1.Y = ShoulderPt.Y - 0.75
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        FilledRectangleMarking(ArmscyeTop)
        Select Case udtStyle.WaistFit
            Case 1
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = 0
            Case 3   ' straight
                FSideWaist.X = -FChest
                FSideWaist.Y = 0
        End Select
        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
        AddLineBP(FArmDepth, FSideWaist)
        LinePt(LArmMid, FArmDepth, 0.25, gdRAngle, P2)
        Locate(LArmMid, P2, udtSetting.FacingWidth, P2)
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 0.25, P3)
        LinePt(ArmscyeTop, P3, 0.25, -gdRAngle, P3)
        Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
        ' P3 is moved to TARMTIP's level, and the inner arc from FSideWaist bends through a point
        ' 0.25 below it.
        P3.Y = TARMTIP.Y
        dpP2.X = FSideWaist.X + 0.25
        dpP2.Y = FSideWaist.Y
        dpP2.X = P3.X
        dpP2.Y = P3.Y - 0.25
        AddArcBP(FSideWaist, dpP2, P3)
        ' As in the darted combination front, both cases draw the same closing lines, and only the
        ' placket cases shift TARMTIP by FacingWidth first.
        Select Case udtStyle.UClosure
            Case 3, 4   ' plackets
                TARMTIP.X = FNeckPt.X - udtSetting.FacingWidth
                dpP0.X = P3.X
                dpP0.Y = TARMTIP.Y
                AddLineBP(P3, dpP0)
                AddLineBP(TARMTIP, dpP0)
            Case Else
                dpP0.X = P3.X
                dpP0.Y = TARMTIP.Y
                AddLineBP(P3, dpP0)
                AddLineBP(TARMTIP, dpP0)
        End Select
    End Sub
End Module
