''' <summary>
''' Draws the front, back and facing pattern pieces for several sheath bodice styles (off-shoulder,
''' criss-cross, cross-panel, criss-cross without darts, one-shoulder) into the active CAD drawing,
''' each on its own layer and colour. Every routine first re-reads chest, waist, hip and skirt
''' values into the module-level fields and then builds construction points from them. The fields
''' are shared by all routines and are overwritten freely, so a routine can only rely on values it
''' computed itself or that an earlier routine left on purpose. Front routines store
''' gdFSideseamLength, and the back routines pass it to CalcBackArmDepth, so a front must be drawn
''' before its back. Most fronts draw one half with giFBodySide 0, then negate X coordinates and
''' draw the other half with giFBodySide 1.
''' </summary>
Module modSheathsFormal
    Private BWaistDartPt As Point2d
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private BUDartPoint As Point2d
    Private DartPt As Point2d
    Private FArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between SideTop and SideBottom, from CalcAngle; passed to LinePt for
    ''' the upper points, and doubled for the mirrored criss-cross half.
    ''' </summary>
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reused for arc control points, notch directions, grainline ends and text
    ''' anchors; each use sets both coordinates first.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    ''' <summary>
    ''' Scratch distance: it is reset from LINELENGTH before each LinePt or Locate call that uses
    ''' it.
    ''' </summary>
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private MidChest As Point2d
    ''' <summary>
    ''' SideTopLength and SideBottomLength are the two side seam segments above and below the side
    ''' bust dart; their sum becomes gdFSideseamLength.
    ''' </summary>
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private BExtension As Double
    Private BWDart As Double
    Private FLDartPoint As Point2d
    ''' <summary>
    ''' Receives the result of each gActiveCAD.Last call that fills glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws only the first front half (giFBodySide stays 0); the neckline comes from
    ''' OffShoulderFrontNeckline, and the armhole is based on gdpFShldPt directly, with no shoulder
    ''' line of its own.
    ''' </summary>
    Friend Sub SheathOffShoulderFront()
        Try
            ' Layer and colour are set before anything is drawn, so every entity below goes on the
            ' upper-front layer.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            ' These calls refill the measurement fields; each routine repeats them and does not
            ' depend on values left by another routine.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' FArmDepth comes back from CalcSheathSideBustDart, and the bust adjustment is added
            ' only after that call, so SideTop, SideBottom and the dart points keep their
            ' unadjusted heights. With BustAdj 0.25, FArmDepth rises by 0.5.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            ' ArmscyeTop sits 0.375 from the shoulder point, less FChestWidth. Its height is
            ' halfway between the shoulder and the adjusted arm depth, plus FChestLevel and
            ' another 2×BustAdj. Example: shoulder Y 16, arm depth Y 8, level 0.5, BustAdj 0.25
            ' gives 16 − 4 + 0.5 + 0.5 = 13.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel + (BustAdj * 2)
            ' LArmMid is placed 0.25 straight below ArmscyeTop.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
            ' The neckline routine gets ArmscyeTop and FrontFinLength.
            Call OffShoulderFrontNeckline(BustAdj, ArmscyeTop, FrontFinLength, lyUFront, colUFront)
            Call DrawBustPt(BustAdj)
            Call DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)
            ' ShoulderLeft, ShoulderRight and ArmscyeBottom are not assigned in this routine, so
            ' they carry whatever values the module fields already hold.
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
                                     ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)
            ' Side dart styles 1 and 2 split the side seam at the dart into two lines, and the
            ' recorded length is their sum. Example: 3.5 above plus 5 below gives 8.5.
            Select Case udtStyle.FDarts
                Case 1, 2
                    ' For waist fit 3 the waist point is moved onto SideBottom, so the lower line
                    ' has no length and the skirt starts at the dart.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                        FSideWaist.Y = SideBottom.Y
                    End If
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else            'with or without a bodice dart only
                    ' The length is measured before waist fit 3 moves FSideWaist, so
                    ' gdFSideseamLength keeps the full side length even when no side line is
                    ' drawn.
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    Else
                        Call AddLineBP(FArmDepth, FSideWaist)
                    End If
            End Select
            ' Waist darts are drawn only when a dart count is set. The skirt is skipped for
            ' jumpsuits, and seam allowances also need SeamAll > 0.
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            ' The piece label is anchored at the dart point's X, 2 below the arm depth.
            dpP0.X = FUDartPoint.X
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back off-shoulder piece, with no Try block, so any exception goes to the caller. It relies
    ''' on gdFSideseamLength from the front routine. The arm depth starts at X = −(gdBodyWidth −
    ''' BChest), e.g. −(10 − 4.5) = −5.5, and Y = half of Cb.
    ''' </summary>
    Friend Sub SheathOffShoulderBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' CalcBackArmDepth receives the front side seam length and the back side waist, and may
        ' replace BArmDepth.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' Mirrors the front formula with the signs reversed (−0.375 and +BChestWidth). There is no
        ' chest-level or bust term on the back.
        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - (0.25)
        Call OffShoulderBackNeckline(ArmscyeTop, BackFinLength, lyUBack, colUBack)
        Call DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        ' Waist fit 3 collapses the side waist onto the arm depth, so no side line is drawn and
        ' the skirt starts at the underarm.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            Call AddLineBP(BArmDepth, BSideWaist)
        End If
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)
        ' The label is placed 2 units in from −gdBodyWidth and 2 below the arm depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        ' Seams are added before the layer is moved. GetSeparatePiecesBackOffset fills dpP0,
        ' SeparatePieces shifts the back layer by it, and the X offset is kept in gdBackXOffset.
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws both front halves. The first half has a normal shoulder and armhole. The second half
    ''' (giFBodySide 1) is the crossing panel: a neckline arc from NeckPt to a shifted arm-depth
    ''' point, with matching circles marked on the side.
    ''' </summary>
    Friend Sub SheathCrissCrossFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Measured before FArmDepth is adjusted, from the unadjusted dart points.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            ' Only X is moved here; Y is handled later by the waist-fit branch.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = SideBottom.X
            End If
            ' GetExtensions also fills BExtension; only that value is kept in a module field.
            Dim CBExt As Double = 0
            Call GetExtensions(CBExt, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first raises the shoulder point by 0.25. Locate is then
            ' called from NeckPt with the negated length, and the result replaces ShoulderPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The front shoulder length is stored globally for the back routines.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' UarmMid is 0.125 out and 0.75 below the shoulder. ArmscyeTop adds 0.25 more, so it
            ' ends up 0.375 from the shoulder before FChestWidth, as in the off-shoulder front.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' No bust term is added here, unlike the off-shoulder front; FArmDepth already carries
            ' 2×BustAdj.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
            ' Each upper point is passed to LinePt with its own distance from FUDartPoint and
            ' SideDartAngle. The ArmscyeTop result goes into ArmscyeBottom, while the other points
            ' are overwritten in place. LArmMid was derived from the old ArmscyeTop, so this order
            ' must stay.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            Call LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)

            ' ArmscyeTop takes the moved value only after all points that were based on it are
            ' done.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' Measured before waist fit 3 collapses the waist point, as in the off-shoulder front.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                Call AddLineBP(FArmDepth, FSideWaist)
            End If
            ' The label sits at X −3, level with the arm depth.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            '- If back is not mirrored, change back to front 
            giFBodySide = 1
            ' Second half. The bust point is drawn again for giFBodySide 1, and the side points
            ' are mirrored by negating X. NeckPt and ShoulderPt are not negated.
            Call DrawBustPt(BustAdj)
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            ' P0 is the midpoint of the mirrored side line. FArmDepth and P0 then go through
            ' LinePt with twice SideDartAngle, and the P0 result lands in P1.
            Call LocateMid(FArmDepth, FSideWaist, P0)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, P0)
            Call LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1)
            ' FArmDepth is moved 0.5 by Locate from P1 toward it. This becomes the end of the
            ' crossing neckline.
            Call Locate(P1, FArmDepth, 0.5, FArmDepth)
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            ' The arc control point sits 0.25 in from the end point. The same three points give
            ' gdFNeckLength, so that length matches the drawn curve.
            Call AddArcBP(NeckPt, dpP0, FArmDepth)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)
            Call AddLineBP(FArmDepth, P1)
            Call AddLineBP(FSideWaist, P0)
            ' A small arc joins P0 and P1, with its control offset by 0.1 and 0.25. Filled circles
            ' then mark both ends.
            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y + 0.25
            Call AddArcBP(P0, dpP0, P1)
            Call FilledCircleMarking(P0)
            Call FilledCircleMarking(P1)
            ' Darts and skirt are drawn again for the mirrored half. AddSeams runs once, after
            ' both halves are on the front layer.
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the front into a centre panel on lyUFront and a side-front panel on lyUSFront. They
    ''' share a seam from the shoulder through FUDartPoint to the waist dart legs. The centre panel
    ''' is then mirrored, and the side front is moved away with the front separation offset.
    ''' </summary>
    Friend Sub SheathCrossPanelFront()
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' The waist dart legs lie at Y 0, half the dart width either side of the apex.
            ' Example: apex X 3.5 and FWDart 1 give legs at 4 and 3.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            ' For waist fit 3 the side waist takes the arm depth X; Y is set later.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            ' The layer is chosen here, before the first AddLineBP of the centre panel.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight is placed at half the shoulder length plus ShoulderDartPos from the
            ' neck. Example: shoulder 5 and position 0.25 give 2.75.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' As in the criss-cross front, LArmMid and FArmDepth are moved before ArmscyeTop is
            ' replaced.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            ' The ShoulderRight result is written into ShoulderLeft, so ShoulderRight stays on the
            ' centre panel and ShoulderLeft becomes the side front's seam end.
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Centre panel: neck to ShoulderRight, down to the apex, then to the right waist dart
            ' leg, with a notch 0.25 to its right.
            Call AddLineBP(NeckPt, ShoulderRight)
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)
            ' Filled rectangles 2 from the apex on both seam lines. The side front places the same
            ' marks at the same distances.
            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            Call AddLineBP(ShoulderLeft, ShoulderPt)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' The side front's seam curves over the bust instead of reaching the apex. P0 and P1
            ' sit 2 from the apex, and P2 at 1.75 along the waist leg is used as the arc control.
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            Call DrawNotch(WaistLeftDart, dpP1)
            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            ' Measured before any collapse. Waist fit 1 or 2 draws the side line, 3 collapses the
            ' point, and any other value does neither.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                Call AddLineBP(FArmDepth, FSideWaist)
            ElseIf udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If
            ' The side-front grainline runs 3 right of the arm depth, from arm depth height to 3
            ' past FrontFinLength.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            ' The princess skirt receives both waist dart legs so it continues the panel seam.
            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            ' The two labels go on their own layers, so each travels with its piece.
            dpP0.X = ShoulderRight.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront)

            ' Back on the centre layer for the mirrored centre panel. Its grainline runs along X 0
            ' from the hem up to apex height.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y
            Call DrawGrainline(dpP0, dpP1)
            giFBodySide = 1
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            FLDartPoint.X = -FLDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            WaistRightDart.X = -WaistRightDart.X
            ' Mirrored centre outline: neck, apex, waist dart leg, lower dart point. A vertical
            ' line then runs at the apex X from the hem to FLDartPoint.
            Call AddLineBP(NeckPt, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            Call AddLineBP(WaistRightDart, FLDartPoint)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP1, FLDartPoint)
            dpP1.X = WaistRightDart.X - 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P1)
            Call FilledRectangleMarking(FLDartPoint)
            ' The hem runs from X 0 to the apex X. A dress with ULength 4 gets a solid line;
            ' otherwise hem markings are used, plus a hem-width line and its side when seams are
            ' on. Example: FrontFinLength 38, HemWidth 1.5 puts the second line at 36.5.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                Call AddLineBP(dpP0, dpP1)
            Else
                Call DrawMarkings(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawMarkings(dpP0, dpP1)
                    dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FUDartPoint.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawMarkings(dpP0, dpP1)
                End If
            End If
            ' Seams are added to both layers before only the side front layer is moved by the
            ' front offset.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same construction as the criss-cross front, but with no LinePt moves. ArmscyeTop is passed
    ''' twice to DrawFrontArmhole. The mirrored half ends its neckline at a point partway up the
    ''' side seam.
    ''' </summary>
    Friend Sub SheathCrissCrossNoDarts()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            Dim CBExt As Double = 0
            Call GetExtensions(CBExt, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                Call AddLineBP(FArmDepth, FSideWaist)
            End If
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            '- If back is not mirrored, change back to front 
            giFBodySide = 1
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            ' A new waist point at Y 0 and mirrored X is used for the second half; FSideWaist
            ' itself keeps the first half's value.
            Dim X1 As New Point2d
            X1.X = -FSideWaist.X
            X1.Y = 0
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            ' FArmDepth is replaced by the Locate result from X1, using half of gdFSideseamLength.
            ' Example: a side length of 9 gives 4.5.
            Call Locate(X1, FArmDepth, gdFSideseamLength / 2, FArmDepth)
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            Call AddArcBP(NeckPt, dpP0, FArmDepth)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)
            ' With waist fit 3, X1 takes the new arm-depth point, so the skirt starts there.
            If udtStyle.WaistFit = 3 Then
                X1.X = FArmDepth.X
                X1.Y = FArmDepth.Y
            Else
                Call AddLineBP(FArmDepth, X1)
            End If
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(X1, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One-shoulder front. The first half has a shoulder line and armhole. The mirrored half has no
    ''' shoulder: a neckline arc runs from NeckPt to the arm depth, and side darts are repeated for
    ''' styles 1 and 2.
    ''' </summary>
    Friend Sub SheathOneShoulderFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength,
            HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = SideBottom.X
            End If
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - (0.25)
            ' Styles 4 to 6 compute the upper darts. Otherwise ArmscyeBottom is set equal to
            ' ArmscyeTop, so DrawFrontArmhole gets one point for both.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                        SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y
            End Select
            Call DrawBustPt(BustAdj)
            ' glEHandle0 is read from gActiveCAD.Last straight after DrawBustPt and handed to
            ' SetDoNotCopyXData.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' The upper darts are drawn after the shoulder line and armhole, using the points set
            ' above.
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
                                     ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)
            Select Case udtStyle.FDarts
                Case 1, 2
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                        FSideWaist.Y = SideBottom.Y
                    End If
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else            'with or without a bodice dart only
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    Else
                        Call AddLineBP(FArmDepth, FSideWaist)
                    End If
            End Select
            ' The label sits at X −3, level with the arm depth.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            '- If back is not mirrored, change back to front 
            giFBodySide = 1
            ' Mirrored half. NeckPt is not negated, so the arc starts at the same neck point as
            ' the first half's shoulder line.
            Call DrawBustPt(BustAdj)
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            ' The arc control is 0.25 in and 0.05 below the mirrored arm depth. Its handle is read
            ' and passed to SetDoNotCopyXData, as for the bust point.
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            Call AddArcBP(NeckPt, dpP0, FArmDepth)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            ' Styles 1 and 2 repeat the side dart on this half, with the seam split into two lines
            ' around it. Other styles draw one straight side line.
            Select Case udtStyle.FDarts
                Case 1, 2
                    Call DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                                             ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter,
                                             SideDartPt, FArmDepth)
                    Call AddLineBP(FArmDepth, SideTop)
                    Call AddLineBP(SideBottom, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
            End Select
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One-shoulder back, with no Try block. For waist fit 3 the back arm depth copies
    ''' gdpFArmDepth.Y; otherwise CalcBackArmDepth uses gdFSideseamLength. The mirrored half gets
    ''' only a neckline arc.
    ''' </summary>
    Friend Sub SheathOneShoulderBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        If udtStyle.WaistFit = 3 Then
            BArmDepth.Y = gdpFArmDepth.Y
        Else
            Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End If

        ' gdpBNeckPt itself is moved to gdFShLth from the shoulder and then lowered 0.25. Later
        ' code reading this global sees the moved point.
        Call Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, gdpBNeckPt)
        gdpBNeckPt.Y = gdpBNeckPt.Y - (0.25)
        Call AddLineBP(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Mirrors the front offsets: UarmMid is 0.125 in and 0.75 down; ArmscyeTop adds
        ' BChestWidth and BChestLevel.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        Call DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            Call AddLineBP(BArmDepth, BSideWaist)
        End If
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)
        ' Mirrored half: the arm depth moves to the other side of −gdBodyWidth. Example: width 10
        ' and BChest 4.5 give −14.5.
        giBBodySide = 1
        BArmDepth.X = -(gdBodyWidth + BChest)
        dpP0.X = BArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y + 0.05
        Call AddArcBP(gdpBNeckPt, dpP0, BArmDepth)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            ' Waist fit 2, or waist fit 1 with darts, uses BHip less 0.75 (BHip 5 → −14.25). Waist
            ' fit 1 without darts uses BWaist (3.5 → −13.5). Other values keep the first half's X.
            Select Case udtStyle.WaistFit
                Case 1
                    If udtStyle.NumBTorsoDarts > 0 Then
                        BSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
                    Else
                        BSideWaist.X = -(gdBodyWidth + BWaist)
                    End If
                Case 2
                    BSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
            End Select
            Call AddLineBP(BArmDepth, BSideWaist)
        End If
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)
        ' The label is placed at X −(gdBodyWidth − 3) and height Depth + 2.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Front facing: a strip FacingWidth wide along the neck edge on the shoulder half, and along
    ''' the neckline arc and side on the mirrored half. It ends by calling the back facing, so both
    ''' facings are produced together.
    ''' </summary>
    Friend Sub SheathOneShoulderFacingFront()
        Try
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            giFBodySide = 0
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' For styles 4 to 6, NeckPt and ShoulderPt go through CalcUpperFrontDarts before the
            ' facing width is measured from them.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                    SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            ' The shoulder end of the facing is FacingWidth along the shoulder from the neck.
            Call Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            Call AddLineBP(NeckPt, ShoulderRight)
            giFBodySide = 1
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            Call AddArcBP(NeckPt, dpP0, FArmDepth)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            ' P1 lies FacingWidth down the mirrored side. The arc from ShoulderRight to P1, with
            ' control 0.25 inside P1, forms the facing's inner edge.
            Call Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            Call AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            Call AddArcBP(ShoulderRight, dpP0, P1)
            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)
            ' The back facing runs inside this Try, so its errors are reported under this
            ' routine's name.
            Call SheathOneShoulderFacingBack()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back facing. It repeats the one-shoulder back's neck placement, but into BNeckPt, leaving
    ''' gdpBNeckPt unchanged. The edges are cut FacingWidth in from the neck and side, and the
    ''' result is closed with an arc.
    ''' </summary>
    Friend Sub SheathOneShoulderFacingBack()
        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        giBBodySide = 0
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' X is reset after CalcBackArmDepth, so only the Y from that call is kept.
        BArmDepth.X = -(gdBodyWidth - BChest)
        Call Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, BNeckPt)
        BNeckPt.Y = BNeckPt.Y - (0.25)
        Call Locate(BNeckPt, gdpBShldPt, udtSetting.FacingWidth, ShoulderPt)
        Call AddLineBP(BNeckPt, ShoulderPt)
        giBBodySide = 1
        BArmDepth.X = -(gdBodyWidth + BChest)
        ' The mirrored side waist always uses BHip less 0.75 here, whatever the waist fit; it only
        ' sets the direction for the Locate below.
        BSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
        dpP0.X = BArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y + 0.05
        Call AddArcBP(BNeckPt, dpP0, BArmDepth)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        ' BSideWaist is replaced by the point FacingWidth from the arm depth. The arc from
        ' ShoulderPt then closes the inner edge, with its control 0.25 toward the body.
        Call Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        Call AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BSideWaist.X + 0.25
        dpP0.Y = BSideWaist.Y
        Call AddArcBP(ShoulderPt, dpP0, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = Depth + 2
        gsPieceName = "Facing Back"
        Call DrawText(dpP0, lyFacingBack)
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingBack, colFacingBack, True)
        ' The facing layer is moved by the back offset, but gdBackXOffset is not updated here.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyFacingBack, dpP0)
    End Sub
End Module
