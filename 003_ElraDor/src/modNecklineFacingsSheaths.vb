Option Strict Off
Option Explicit On

Module modNecklineFacingsSheaths
    'SHEATHED
    Private RFSideWaist, CfHem As Point2d
    Private SideFrontFinLength, SideBackFinLength As Double
    Private RDartPt, LDartPt, WaistRightDart, WaistLeftDart As Point2d
    Private MidShlth, TopNt, BotNt As Point2d
    Private BLDartPoint, CfNeckPt, FLDartPoint As Point2d
    Private TopLDart, TopRDart, BotLDart, BotRDart As Point2d
    Private TopBod, RContour, LContour, BLContour, BRContour, CTContour, CBContour As Point2d
    Private BArmDepth, BUDartPoint As Point2d
    Private ArmscyeTop, ArmscyeBottom As Point2d
    Private ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt, ShoulderPt As Point2d
    Private UArmMid, LArmMid As Point2d
    Private SideDartCenter, SideDartPt As Point2d
    ''' <summary>
    ''' SideDartAngle comes from CalcAngle at the front dart point between SideTop and SideBottom,
    ''' and is used to swing points about FUDartPoint; the wrap dress sets it to 0.
    ''' </summary>
    Private SideDartAngle, BackFinLength As Double
    Private BWDart As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are throwaway control and end points, reassigned just before most
    ''' drawing calls.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private FChest, BChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private FUDartPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d
    Private P0, P1, P2 As Point2d
    Private FrontFinLength As Double
    Private FHip, BHip As Double
    Private FArmDepth As Point2d
    Private BustAdj, BWaist As Double
    Private HemAllowance As Double
    Private FExtension, BExtension As Double
    Private SideTop, SideBottom As Point2d

    ''' <summary>
    ''' Draws one wrap front facing: it starts at the shoulder, follows a curved neckline across to
    ''' the opposite side waist and runs down that side to the hem. It also stores the front side
    ''' seam length and front shoulder length in globals for other pattern pieces. Any exception
    ''' goes to GeneralError with the method name and is not rethrown.
    ''' </summary>
    Friend Sub SheathWrapDressFacingFront()
        'SHEATHED WRAP DRESS
        Dim Adj As Double = 0
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            ' BustAdj is filled here and used only by CalcNeckShoulderPoints below.
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            ' The hem level is negative, because the side waist is at Y = 0 and the finished
            ' length lies below it.
            FrontFinLength = -udtSetting.FinLength
            Depth = udtMeas.Cf / 3 * 2 'depth of bust for higher bust line
            Adj = Depth + 1 - udtMeas.Cb / 2 'body adjustment
            ' Together with the line above, Depth reduces to Cb / 2 - 0.625, so Cf drops out; e.g.
            ' Cf = 15, Cb = 16 gives Depth 10, Adj = 10 + 1 - 8 = 3, and Depth = 10 - 2.625 =
            ' 7.375.
            Depth = Depth - (Adj - 0.375)

            SideDartAngle = 0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' FArmDepth is taken Armdrop along the line from the chest width at bust depth toward
            ' the hip width at hem level, so the underarm sits on the side seam slope; it is then
            ' raised half a unit.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            ' The side waist is 0.75 in from the hip width; e.g. FHip = 10 gives X = -9.25.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            ' This global is read again by the no-dart criss-cross routines and the back routines
            ' in this module to match side seam lengths.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' A positive ShoulderLength first lifts the shoulder tip by 0.25, and Locate then gets
            ' the negative length. gdFShLth is measured after that, before NeckPt and ShoulderPt
            ' are cut down to the facing.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' The height is the midpoint between the shoulder and underarm heights plus
            ' FChestLevel; e.g. shoulder Y 17 and FArmDepth.Y 9 give 13 before the level offset.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            ' Order matters here: NeckPt is first moved NeckWidth along the shoulder, and
            ' ShoulderPt is then placed FacingWidth from the moved NeckPt, so the facing's
            ' shoulder edge starts at the widened neck.
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderPt)

            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' Mirrors the side waist to the positive-X side and brings it 1 unit nearer center
            ' front, e.g. -9.25 becomes 8.25; the wrap neckline ends there.
            RFSideWaist.X = -FSideWaist.X - 1
            RFSideWaist.Y = FSideWaist.Y
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            ' NECKLINE OF FRONT FACING
            dpP0.X = 1 + udtSetting.FNeckWidth  'depth of CF
            dpP0.Y = udtMeas.Cf / 2 + udtSetting.FNeckHeight 'Width over shoulder
            ' The outer neckline edge is the arc given by NeckPt, dpP0 and RFSideWaist.
            ' LocatePtArc then picks P0 on the same arc, at FacingWidth, with the three points
            ' given in reverse order.
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            LocatePtArc(RFSideWaist, dpP0, NeckPt, udtSetting.FacingWidth, P0)
            'ADD FACING WIDTH FROM SHOULDER UP AND UP INTO WAISTLINE
            LinePt(P0, RFSideWaist, udtSetting.FacingWidth, -gdRAngle, P0)
            ' Turning by -gdRAngle steps off each edge at a right angle, so P0 and P1 sit
            ' FacingWidth inside the neckline and shoulder. The arc through P0, P1 and ShoulderPt
            ' forms the facing's inner edge.
            LinePt(ShoulderPt, NeckPt, udtSetting.FacingWidth, -gdRAngle, P1)
            AddArcBP(P0, P1, ShoulderPt)
            ' A vertical line drops from P0 to hem level as the facing's inner edge down the body.
            dpP0.X = P0.X
            dpP0.Y = CfHem.Y
            AddLineBP(P0, dpP0)
            ' CfHem is moved under the mirrored side waist, so the outer edge below is vertical
            ' despite the point's name.
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            Select Case udtStyle.HemShape
                Case 11 'ROUNDED
                    ' A short garment (hem less than half the knee depth below the waist) curves
                    ' through a point near the hem 2.75 from center front. A longer one keeps the
                    ' curve close to the side waist; e.g. KneeDepth 22 and FinLength 10 take the
                    ' short branch.
                    If Math.Abs(FrontFinLength) < udtSetting.KneeDepth / 2 Then
                        P0.X = -2.75
                        P0.Y = FrontFinLength
                    Else
                        P0.X = RFSideWaist.X
                        P0.Y = RFSideWaist.Y - 0.25
                    End If
                    P1.X = -3
                    P1.Y = FrontFinLength
                    AddArcBP(RFSideWaist, P0, P1)
                Case Else
                    AddLineBP(RFSideWaist, CfHem)
                    ' P0 is still the inner-edge point from the neckline here, so the hem edge
                    ' spans from the facing's inner edge to the outer side.
                    dpP0.X = P0.X
                    dpP0.Y = CfHem.Y
                    AddLineBP(dpP0, CfHem)
            End Select
            'ADD SEAMS AND HEMS ALL AROUND
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

            ' The label sits 0.5 right of and 1 below P0, so its place depends on the hem branch,
            ' since the rounded case reassigns P0.
            dpP0.X = P0.X + 0.5
            dpP0.Y = P0.Y - 1
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    'THIS PATTERN CUTS OUT DARTS is CHANGED TO Criss-Cross Sheath FRONT facing---------------------------
    Friend Sub SheathCrissCrossFacingFront()
        ' Draws a criss-cross front facing in two passes. The neck-to-shoulder edge comes first,
        ' turned about the dart point by the side dart angle. The points are then mirrored across
        ' center front and turned by twice that angle to form the crossing edge, with a second arc
        ' as the inner edge.
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            ' giFBodySide is 0 while the first side is built and becomes 1 once the points are
            ' mirrored.
            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

            'CALCULATE SIDE BUST DART AND FRONT INSEAM
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The angle between SideTop and SideBottom at the dart point is how far the upper
            ' points are swung below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth

            ' With WaistFit 3 the side waist is pulled in to the lower side dart point's X.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'DETERMINE SHOULDER EDGE FOR FRONT FACING
            'ADD NECKLINE FACING TO NECK AND SHOULDER
            'ADD FACING TO FACINGS AND ADD SEAMS TO SIDE AND FACING
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            ' Each point is turned about FUDartPoint by SideDartAngle at its current distance, so
            ' the dart apex stays fixed and the distance is kept.
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth) 'find adjusted UC with angle
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt) 'find adjusted shldpt with angle
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt) 'find adjusted neckpt with angle
            ' ShoulderRight is FacingWidth from NeckPt along the turned shoulder line, and NeckPt
            ' to ShoulderRight is the first drawn edge.
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            giFBodySide = 1
            ' Negating X mirrors the points across center front; everything after is built on this
            ' mirrored side.
            FArmDepth.X = -FArmDepth.X 'flip the points to the left
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            'FIND P2 THAT WILL GO THROUGH P0 TO JOIN UP WITH FSHLDPT
            LocateMid(FArmDepth, FSideWaist, P0) 'FIND P0 AT MID POINT OF INSEAM
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth) 'find adjusted UC with angle
            LegLength = LINELENGTH(FUDartPoint, P0)
            ' P1 is the mid-inseam point turned by the same doubled angle; after being placed
            ' FacingWidth from FArmDepth below, it becomes the bottom of the crossing edge.
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1) 'find adjusted UC with angle
            Locate(P1, FArmDepth, 1, FArmDepth) '1 inch above the under bust cross point
            ' A control point 0.25 to the left of the end gives a slight curve from the neck point
            ' down to FArmDepth.
            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            AddArcBP(NeckPt, dpP0, FArmDepth)
            Locate(FArmDepth, P1, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            ' The inner edge is a second arc from ShoulderRight to P1, whose control point is 0.25
            ' to the left of P1.
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)

            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            ' Jumpsuits get no seam allowance on this piece, whatever SeamAll holds.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same construction as SheathCrissCrossFacingFront, but without the shoulder-length change,
    ''' the WaistFit 3 side waist and the one-unit shift of FArmDepth toward P1, so the crossing arc
    ''' ends at the turned underarm point itself.
    ''' </summary>
    Friend Sub DressCrissCrossFacingFront()
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

            'CALCULATE SIDE BUST DART AND FRONT INSEAM
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth

            Call GetExtensions(FExtension, BExtension)

            Call CalcNeckline()
            Call modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)


            ' The neck and shoulder points are used as CalcNeckShoulderPoints left them, with no
            ' shoulder-length adjustment.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'DETERMINE SHOULDER EDGE FOR FRONT FACING
            'ADD NECKLINE FACING TO NECK AND SHOULDER
            'ADD FACING TO FACINGS AND ADD SEAMS TO SIDE AND FACING
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth) 'find adjusted UC with angle

            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt) 'find adjusted shldpt with angle
            LegLength = LINELENGTH(FUDartPoint, NeckPt)
            LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt) 'find adjusted neckpt with angle

            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            giFBodySide = 1
            FArmDepth.X = -FArmDepth.X 'flip the points to the left
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            'FIND P2 THAT WILL GO THROUGH P0 TO JOIN UP WITH FSHLDPT
            LocateMid(FArmDepth, FSideWaist, P0) 'FIND P0 AT MID POINT OF INSEAM

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle * 2, FArmDepth) 'find adjusted UC with angle
            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle * 2, P1) 'find adjusted UC with angle

            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y
            AddArcBP(NeckPt, dpP0, FArmDepth)

            Locate(FArmDepth, P1, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)
            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)

            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Criss-cross front facing for the no-dart variant. CalcUpperFrontDarts builds the shoulder
    ''' and armhole points. The lower end of the crossing edge is placed at half the global side
    ''' seam length, not by turning points about the dart apex.
    ''' </summary>
    Friend Sub SheathCrissCrossNoDartsFacingFront()
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

            'CALCULATE SIDE BUST DART AND FRONT INSEAM
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            Call GetExtensions(FExtension, BExtension)

            Call CalcNeckline()

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' The height starts from (Cf + Depth) / 2, the midpoint between bust depth and Cf;
            ' with Depth = 2/3 Cf and Cf = 15 that is 12.5. FChestLevel and twice BustAdj are then
            ' added and Armdrop is subtracted.
            ArmscyeTop.Y = (udtMeas.Cf - (Depth)) / 2 + (Depth) + udtSetting.FChestLevel - udtSetting.Armdrop + (BustAdj * 2)

            'CONSTRUCT GARMENT FRONT SHOULDER DART AND NECKLINE
            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UArmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            'DETERMINE SHOULDER EDGE FOR FRONT FACING
            'ADD NECKLINE FACING TO NECK AND SHOULDER
            'ADD FACING TO FACINGS AND ADD SEAMS TO SIDE AND FACING
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            ' This repeats after CalcUpperFrontDarts, so FSideWaist.X matches FArmDepth as it
            ' stands after that call.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            giFBodySide = 1
            FArmDepth.X = -FArmDepth.X 'flip the points to the left
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X

            ' FArmDepth is replaced by the point half the side seam length from FSideWaist toward
            ' it; e.g. a 12-unit seam puts it 6 from the side waist.
            Locate(FSideWaist, FArmDepth, gdFSideseamLength / 2, FArmDepth)

            dpP0.X = FArmDepth.X - 0.25
            ' The 0.05 lift on the control point keeps the neck-to-side edge a shallow arc.
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)
            ' P1 lies FacingWidth down the side line from the new FArmDepth, which sets the
            ' facing's depth at the side.
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)

            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)

            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y - 1
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same construction as SheathCrissCrossNoDartsFacingFront, except that the armhole, side dart
    ''' and arm mid points are mirrored as well and stay that way in the module fields.
    ''' </summary>
    Friend Sub DressCrissCrossNoDartsFacingFront()
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

            'CALCULATE SIDE BUST DART AND FRONT INSEAM
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            Call GetExtensions(FExtension, BExtension)

            Call CalcNeckline()

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = (udtMeas.Cf - (Depth)) / 2 + (Depth) + udtSetting.FChestLevel - udtSetting.Armdrop + (BustAdj * 2)

            'CONSTRUCT GARMENT FRONT SHOULDER DART AND NECKLINE
            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UArmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            'DETERMINE SHOULDER EDGE FOR FRONT FACING
            'ADD NECKLINE FACING TO NECK AND SHOULDER
            'ADD FACING TO FACINGS AND ADD SEAMS TO SIDE AND FACING
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            giFBodySide = 1
            ' The drawing below uses only the mirrored FArmDepth and FSideWaist with the
            ' unmirrored NeckPt and ShoulderRight.
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X 'flip the points to the left
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UArmMid.X = -UArmMid.X
            LArmMid.X = -LArmMid.X

            Locate(FSideWaist, FArmDepth, gdFSideseamLength / 2, FArmDepth)

            dpP0.X = FArmDepth.X - 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, FArmDepth)
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, P1)
            AddLineBP(FArmDepth, P1)

            dpP0.X = P1.X - 0.25
            dpP0.Y = P1.Y
            AddArcBP(ShoulderRight, dpP0, P1)

            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = ShoulderRight.Y - 1
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the sundress front facing. Its upper edge runs from center front to the side, either
    ''' curved or as two straight lines, and the piece is a band FacingWidth deep, with a
    ''' center-front strip when there is a closure. It then draws the back facing and labels the
    ''' front. There is no Try block here, so exceptions reach the caller.
    ''' </summary>
    Friend Sub SundressSheathFacingFront()
        'SHEATH SUNDRESS

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

        ' Half a unit comes off the chest width for this facing only; SundressSheathFacingBack
        ' fills FChest again later.
        FChest = FChest - 0.5
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        CfNeckPt.X = 0
        ' The center-front top sits one unit above bust depth.
        CfNeckPt.Y = Depth + 1
        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)


        ' This writes into the shared style record, so the forced neckline type stays for any
        ' later code that reads FNeckline.
        If udtStyle.FNeckline <> 3 And udtStyle.FNeckline <> 22 Then udtStyle.FNeckline = 3 'FORCE CURVED NECKLINE FOR SUNDRESS FRONT

        Select Case udtStyle.UClosure
            Case 0, 6 'no closure
                ' With no closure the facing stops FacingWidth below the underarm; e.g.
                ' FArmDepth.Y = 10 and FacingWidth = 2.5 give 7.5. With a closure the center-front
                ' strip runs to the hem.
                FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
            Case Else
                FrontFinLength = -udtSetting.FinLength 'GET A FINISHED EDGE
        End Select

        Call GetExtensions(FExtension, BExtension)

        ' The center-front edge is drawn by this helper, and layer and color are set again
        ' afterward for the remaining lines.
        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, udtSetting.SeamAll, lyFacingFront, colFacingFront)

        gActiveCAD.SetLayer(-1, lyFacingFront)
        gActiveCAD.SetColor(-1, colFacingFront)

        'and neckline of sundress front facing
        Select Case udtStyle.FNeckline
            Case 22
                'Add normal arc
                dpP1.X = -0.25
                ' The curved neckline goes from the center-front top to FArmDepth, with a control
                ' point 0.25 from center front at the same height.
                dpP1.Y = CfNeckPt.Y
                AddArcBP(CfNeckPt, dpP1, FArmDepth)
            Case 3
                'Add bisector line and square out on bustline
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3 'draw to bisector of angle between above fudart pt and upper bust
                ' The straight neckline meets at a corner 1 unit further to the side than the dart
                ' point's X and 3 above bust depth.
                AddLineBP(CfNeckPt, dpP1)
                dpP1.X = FUDartPoint.X - 1
                dpP1.Y = Depth + 3
                ' FArmDepth is reset to the reduced chest width at bust depth, since it was passed
                ' to CalcSheathSideBustDart, so the second line ends there.
                FArmDepth.X = -FChest
                FArmDepth.Y = Depth
                AddLineBP(dpP1, FArmDepth)
        End Select

        ' The side edge drops straight down FacingWidth from FArmDepth.
        FSideWaist.X = FArmDepth.X
        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(FArmDepth, FSideWaist)

        Select Case udtStyle.UClosure
            Case 0, 6 'no closure
                dpP1.X = 0
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)
            Case Else
                ' With a closure, a strip FacingWidth wide runs down center front to
                ' FrontFinLength. It is made of an inner vertical line, a line across at facing
                ' depth and a bottom line from center front.
                dpP0.X = -udtSetting.FacingWidth
                dpP0.Y = FArmDepth.Y - udtSetting.FacingWidth
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FSideWaist.Y
                AddLineBP(FSideWaist, dpP1)
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
        End Select


        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)
        ' The back is drawn before the front label. It recomputes Depth with the same formula, so
        ' the label position below is unchanged.
        SundressSheathFacingBack()
        dpP0.X = -4
        dpP0.Y = Depth - 1
        gsPieceName = "Facing Front"
        Call DrawText(dpP0, lyFacingFront)

    End Sub
    ''' <summary>
    ''' Draws the sundress back facing, measured from center back at X = -gdBodyWidth. The underarm
    ''' is placed so the back side seam matches the front side seam length, and the top edge runs
    ''' level to center back. With BClosure 3 a strip runs down center back to the hem. It ends by
    ''' moving the piece with SeparatePieces and storing its X offset.
    ''' </summary>
    Friend Sub SundressSheathFacingBack()
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

        ' Back widths are offsets from center back; e.g. gdBodyWidth = 20 and BChest = 9 give X =
        ' -(20 - 8.5) = -11.5.
        dpP0.X = -(gdBodyWidth - (BChest - 0.5))
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - (BHip - 0.75))
        dpP1.Y = 0
        ' Measuring gdFSideseamLength from the side waist toward the chest point makes the back
        ' side seam as long as the front one.
        Locate(dpP1, dpP0, gdFSideseamLength, BArmDepth)
        Dim CBSideWaist As Point2d
        ' CBSideWaist sits on center back at the underarm height, which makes the back's top edge
        ' level.
        CBSideWaist.X = -gdBodyWidth
        CBSideWaist.Y = BArmDepth.Y

        Select Case udtStyle.BClosure
            Case 3
                BackFinLength = -udtSetting.FinLength
            Case Else
                ' Without closure type 3 the back facing stops FacingWidth below the top edge.
                BackFinLength = CBSideWaist.Y - udtSetting.FacingWidth
        End Select

        HemAllowance = udtSetting.SeamAll

        Call GetExtensions(FExtension, BExtension)

        Call DrawAlternateCenterBack(CBSideWaist, BackFinLength, HemAllowance, BExtension, 139, colFacingBack)

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(BArmDepth, BSideWaist)

        Select Case udtStyle.BClosure
            Case 3
                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP1.X = -gdBodyWidth
                dpP1.Y = BArmDepth.Y
                AddLineBP(BArmDepth, dpP1)
                dpP0.X = -gdBodyWidth
                ' The bottom edge runs from center back to the side at FacingWidth below the top,
                ' which equals BSideWaist.Y because CBSideWaist.Y came from BArmDepth.Y.
                dpP0.Y = CBSideWaist.Y - udtSetting.FacingWidth
                dpP1.X = BSideWaist.X
                dpP1.Y = CBSideWaist.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpP1)
        End Select

        'SEAMS AND HEMS
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingBack, colFacingBack, True)
        dpP0.X = -FHip
        dpP0.Y = 0
        ' dpP0 is read back after SeparatePieces, so gdBackXOffset holds the X it ends with,
        ' starting from (-FHip, 0).
        Call SeparatePieces(lyFacingBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws a halter front facing. DrawNecklineFront lays down the neckline and a 1.5-unit strap
    ''' is cut along the shoulder from the neck point. An arc joins the strap to the underarm, and a
    ''' band FacingWidth deep closes the piece at the side and center front; the back is drawn last.
    ''' </summary>
    Friend Sub HalterSheathFacingFront()
        Try
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth
            Depth = udtMeas.Cf / 3 * 2 'depth of bust: lower bustline
            ' The underarm moves half a unit down the side line toward FSideWaist, then half a
            ' unit toward center front.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength 'GET A FINISHED EDGE
            End Select

            DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 129, colFacingFront)

            ' Layer and color are set again after the neckline helper, so the remaining lines go
            ' on the facing front layer.
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The strap is 1.5 units along the shoulder from the neck point, whatever FacingWidth
            ' is.
            Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)

            AddLineBP(NeckPt, ShoulderPt)

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.1
            ' A control point 0.25 inward and 0.1 above the underarm gives a gentle armhole curve
            ' up to the strap end.
            AddArcBP(FArmDepth, dpP1, ShoulderPt)

            Dim SideWaist As Point2d
            SideWaist.X = FArmDepth.X
            SideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
            ' If Cf less FNeckDepth falls below the facing's lower edge, that edge drops by a
            ' further half the neck depth; e.g. FArmDepth.Y 9, FacingWidth 2.5, Cf 15 and
            ' FNeckDepth 9 give 6 < 6.5, so SideWaist.Y = 9 - 2.5 - 4.5 = 2.
            If udtMeas.Cf - udtSetting.FNeckDepth < SideWaist.Y Then SideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth - udtSetting.FNeckDepth / 2

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    AddLineBP(FArmDepth, SideWaist)
                    dpP1.X = 0
                    dpP1.Y = SideWaist.Y
                    AddLineBP(SideWaist, dpP1)
                Case Else
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = SideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = SideWaist.Y
                    AddLineBP(SideWaist, dpP1)
                    AddLineBP(FArmDepth, SideWaist)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select


            'ADD SEAM ALLOWANCE
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            SundressSheathFacingBack()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a tie-top front facing, then the back facing. The front has a curved neckline from
    ''' center front to 2 beside the armhole top, a tie rectangle 2 wide and 10 tall rising from the
    ''' armhole top, the lower armhole arc and a band FacingWidth deep at the side.
    ''' </summary>
    Friend Sub TieTopFacingFront()

        Dim Adj As Double = 0
        Try

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            ' GetSkirtFinLength fills all four hem lengths and HemAllowance, but FrontFinLength is
            ' replaced below by the closure choice.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            BustCupAdjustment(BustAdj)
            CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2 'depth of bust for higher bust line

            Adj = Depth + 1 - udtMeas.Cb / 2 'lets shift the neckline up by 1 inch
            ' As in the wrap dress, Depth reduces to Cb / 2 - 0.625 whatever Cf is.
            Depth = Depth - (Adj - 0.375)

            'SKIRT LINE
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = 0
            ' FArmDepth is Armdrop along the side line from the chest at Depth toward the hip at
            ' the waist (Y = 0).
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' WaistFit 3 drops the side straight down from the underarm; otherwise it meets the
            ' hip width less 0.75.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If

            FSideWaist.Y = 0 '*** AROUND THE SKIRT HEM CHANGE***
            FArmDepth.Y = FArmDepth.Y + 0.5 '*** SLIT LINE RAISES A LITTLE THROUGH UNDERARM ***


            'FIND NECKPT for style 30
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            'ARMSCYE/SHOULDER CURVE
            Dim UArmMid As New Point2d
            UArmMid.X = gdpFShldPt.X
            UArmMid.Y = gdpFShldPt.Y
            ArmscyeTop.X = UArmMid.X + 0.375 - udtSetting.FChestWidth
            ' The height is midway between shoulder and underarm, plus FChestLevel, less Armdrop;
            ' e.g. shoulder 16, underarm 8, level 0.5 and drop 1 give 12 + 0.5 - 1 = 11.5.
            ArmscyeTop.Y = UArmMid.Y - ((UArmMid.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25 ' test for front armscye
            CfNeckPt.X = 0
            ' The center-front neckline sits 2 below the armhole top.
            CfNeckPt.Y = ArmscyeTop.Y - 2

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    FrontFinLength = -udtSetting.FinLength 'GET A FINISHED EDGE
            End Select

            'ADD NECKLINE FACING TO ALTERNATE FRONT CENTER
            'ADD FACING TO FACINGS AND ADD SEAMS TO SIDE AND FACING

            Call GetExtensions(FExtension, BExtension)
            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, udtSetting.SeamAll, lyFacingFront, colFacingFront)

            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            ' The neckline arc ends 2 to the right of ArmscyeTop, at the outer base of the tie.
            AddArcBP(CfNeckPt, dpP1, dpP2)

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' The tie is drawn as its two sides and its top. Its base between ArmscyeTop and the
            ' point 2 to its right is not drawn, so it stays open onto the neckline and armhole.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(ArmscyeTop, dpP1)
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            AddLineBP(dpP0, dpP1)

            ' For HemlineSweep 2 with WaistFit 3 the side edge drops straight down FacingWidth.
            ' Every other case moves FacingWidth along the line toward FSideWaist.
            Select Case udtStyle.HemlineSweep
                Case 2
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
                    Else
                        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
                    End If
                Case Else
                    Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
            End Select

            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select

            dpP0.X = UArmMid.X + 2
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

            'ADD SEAM ALLOWANCE
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)
            ' The back is drawn last. It fills FrontFinLength and the other shared fields again,
            ' after this routine has finished using them.
            TieTopFacingBack()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the tie-top back facing as a mirror of the front, measured from center back at X =
    ''' -gdBodyWidth: offsets added to X on the front are subtracted here. It computes its own
    ''' measurements and ends by moving the piece with SeparatePieces.
    ''' </summary>
    Friend Sub TieTopFacingBack()

        Dim CenterBackLength As Double = 0
        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        'FIND NEW FRONT NECKLINE DEPTH
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2 'depth of bust for higher bust line

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' With WaistFit 3 and no front darts, the back underarm height copies the global front
        ' underarm Y. Otherwise CalcBackArmDepth places it from the front side seam length.
        If udtStyle.WaistFit = 3 And udtStyle.FDarts = 0 Then
            BArmDepth.Y = gdpFArmDepth.Y
        Else
            CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        End If

        ' X is reset to the chest width after CalcBackArmDepth, which receives BArmDepth.
        BArmDepth.X = -(gdBodyWidth - BChest)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End If

        BSideWaist.Y = 0
        'ARMSCYE
        Dim UArmMid As New Point2d
        UArmMid.X = gdpBShldPt.X
        UArmMid.Y = gdpBShldPt.Y
        ArmscyeTop.X = UArmMid.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = UArmMid.Y - ((UArmMid.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        Dim CBNeckPt As Point2d
        CBNeckPt.X = -gdBodyWidth
        CBNeckPt.Y = ArmscyeTop.Y - 2

        Select Case udtStyle.BClosure
            Case 3
                BackFinLength = -udtSetting.FinLength
                CenterBackLength = BackFinLength

            Case Else
                ' BackFinLength is the drop from CBNeckPt to the facing bottom, and
                ' CenterBackLength turns it back into a height; e.g. CBNeckPt.Y 12, BArmDepth.Y 9
                ' and FacingWidth 2 give BackFinLength 5 and CenterBackLength 7.
                BackFinLength = CBNeckPt.Y - (BArmDepth.Y - udtSetting.FacingWidth)
                CenterBackLength = CBNeckPt.Y - BackFinLength
        End Select

        HemAllowance = udtSetting.SeamAll

        Call GetExtensions(FExtension, BExtension)
        Call DrawAlternateCenterBack(CBNeckPt, CenterBackLength, HemAllowance, BExtension, 139, colFacingBack)

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CBNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y
        AddArcBP(CBNeckPt, dpP1, dpP2)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(ArmscyeTop, dpP1)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        AddLineBP(dpP0, dpP1)

        ' Only WaistFit 1 and 3 move BSideWaist. Any other value leaves it at the waist (Y = 0),
        ' so the side edge runs all the way to the waist.
        Select Case udtStyle.WaistFit
            Case 1
                Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
                ' For BClosure 0 or 1, CBNeckPt.Y - BackFinLength equals BArmDepth.Y -
                ' FacingWidth, 7 in the example above, so the side ends level with the center back
                ' bottom.
                If udtStyle.BClosure = 0 Or udtStyle.BClosure = 1 Then BSideWaist.Y = CBNeckPt.Y - BackFinLength

            Case 3
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
                If udtStyle.BClosure = 0 Or udtStyle.BClosure = 1 Then BSideWaist.Y = CBNeckPt.Y - BackFinLength

        End Select
        AddLineBP(BArmDepth, BSideWaist)

        Select Case udtStyle.BClosure
            Case 3
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Facing Back"
        Call DrawText(dpP0, lyFacingBack)

        'ADD SEAM ALLOWANCE
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingBack, colFacingBack, True)
        dpP0.X = -4
        dpP0.Y = 0
        Call SeparatePieces(lyFacingBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the off-shoulder front facing, then the back. OffShoulderFrontNeckline draws the upper
    ''' edge and DrawLowerFrontArmhole the curve down to the underarm. A band FacingWidth deep
    ''' closes the piece at the side and center front.
    ''' </summary>
    Friend Sub SheathOffShoulderFacingFront()
        Try
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            giFBodySide = 0
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2 'lower center front by one cup size depth

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                    ' BackFinLength is set here too, but SheathOffShoulderFacingBack computes its
                    ' own before using it.
                    BackFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    ' The two side lengths get literal zeros; only the front and back lengths and
                    ' HemAllowance matter here.
                    Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
                    BackFinLength = FArmDepth.Y - udtSetting.FacingWidth
            End Select

            CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ' The armhole top is midway between shoulder and underarm heights, plus FChestLevel
            ' and twice BustAdj.
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel + BustAdj * 2
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            OffShoulderFrontNeckline(BustAdj, ArmscyeTop, FrontFinLength, lyFacingFront, colFacingFront)

            ' Layer and color are set again after the neckline helper, so the remaining lines go
            ' on the facing front layer.
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)
            ' FSideWaist becomes the point FacingWidth along the side line from the underarm,
            ' which marks the facing's lower side corner.
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FSideWaist.Y
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FSideWaist.Y + 2
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

            ' ADD SEAM ALLOWANCE
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)
            SheathOffShoulderFacingBack()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the off-shoulder back facing. The underarm is placed from the front side seam length,
    ''' OffShoulderBackNeckline draws the upper edge and DrawLowerBackArmhole the lower armhole. The
    ''' bottom edge runs from center back at BackFinLength to the side.
    ''' </summary>
    Friend Sub SheathOffShoulderFacingBack()

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        giBBodySide = 0
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)
        ' Depth is half the center back measure here, not the two-thirds-of-Cf depth used by most
        ' front routines.
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' With back torso darts the side waist follows the hip less 0.75; without them it uses the
        ' back waist width.
        If udtStyle.NumBTorsoDarts > 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If
        BSideWaist.Y = 0
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BackFinLength = BArmDepth.Y - udtSetting.FacingWidth
        HemAllowance = udtSetting.SeamAll

        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        OffShoulderBackNeckline(ArmscyeTop, BackFinLength, lyFacingBack, colFacingBack)

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        ' BWaistStyle 1 levels the side end with the center back bottom. Otherwise the bottom edge
        ' runs to the point FacingWidth down the side line and may slope.
        If udtStyle.BWaistStyle = 1 Then BSideWaist.Y = BackFinLength
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Facing Back"
        Call DrawText(dpP0, lyFacingBack)

        'TUFT BACK FRONT FACING
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingBack, colFacingBack, True)

        dpP0.X = -FHip
        dpP0.Y = 0
        Call SeparatePieces(lyFacingBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws the strapped front facing, then the back. StrappedFrontNecklines draws the upper edge
    ''' and a short line marks the strap at the armhole intersection. The lower armhole is drawn and
    ''' the front armhole length stored in globals, then a band FacingWidth deep closes the piece.
    ''' </summary>
    Friend Sub StrappedSheathFacingFront()
        Try

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = udtMeas.Cb / 2
            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    FrontFinLength = FArmDepth.Y - udtSetting.FacingWidth
                Case Else
                    Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            End Select

            ' HemAllowance is not set in this procedure when there is no closure. It then holds
            ' the module value left by an earlier call.
            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyFacingFront, colFacingFront)

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            UArmMid.X = gdpFShldPt.X + 0.125
            UArmMid.Y = gdpFShldPt.Y - 0.75

            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            ' gdFArmTop measures the full upper armhole arc from the shoulder through UArmMid to
            ' ArmscyeTop; added to gdFArmBot it gives gdFArmLength.
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UArmMid, ArmscyeTop)
            ' A line StrapWidth long, going to larger X from the armhole intersection, marks the
            ' strap's width.
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth
            dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            ' A filled rectangle marks ArmscyeTop on the front; the back routine marks its point
            ' with a filled circle.
            FilledRectangleMarking(ArmscyeTop)

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y - udtSetting.FacingWidth
            AddLineBP(FArmDepth, FSideWaist)

            Select Case udtStyle.UClosure
                Case 0, 6 'no closure
                    dpP1.X = 0
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                Case Else
                    dpP0.X = -udtSetting.FacingWidth
                    dpP0.Y = FArmDepth.Y - udtSetting.FacingWidth
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FSideWaist.Y
                    AddLineBP(FSideWaist, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = -udtSetting.FacingWidth
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
            End Select

            ' ADD SEAM ALLOWANCE
            If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

            StrappedSheathFacingBack()


        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the strapped back facing as a mirror of the front, with widths measured from center
    ''' back. StrappedBackNecklines draws the upper edge and the back armhole length goes to
    ''' globals. The piece is then moved aside with SeparatePieces.
    ''' </summary>
    Friend Sub StrappedSheathFacingBack()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' GetBackSideWaist fills BSideWaist, which CalcBackArmDepth uses below.
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - (BChest))
        BArmDepth.Y = Depth
        'CREATE SIDE SEAM FACING/FRONT SIDE SEAM IS CREATED WHEN THE CALCULATION CHECKS FOR STYLE 259--> SEE CREATE PATTERN
        Select Case udtStyle.BClosure
            Case 0, 1
                ' BClosure 0 or 1 stops the facing FacingWidth below the underarm, and any other
                ' closure takes the hem length from GetSkirtFinLength. Either way BackFinLength is
                ' fixed from BArmDepth.Y = Cb / 2 before CalcBackArmDepth runs.
                BackFinLength = BArmDepth.Y - udtSetting.FacingWidth
            Case Else
                Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        End Select

        ' Set after GetSkirtFinLength, so SeamAll replaces whatever that call wrote into
        ' HemAllowance.
        HemAllowance = udtSetting.SeamAll

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        StrappedBackNecklines(BackFinLength, HemAllowance, lyFacingBack, colFacingBack)

        gActiveCAD.SetLayer(-1, lyFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ' Back offsets mirror the front: UArmMid.X - 0.25 + BChestWidth here, against + 0.25 -
        ' FChestWidth there.
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UArmMid, ArmscyeTop)
        ' The strap mark mirrors the front one and goes toward smaller X.
        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        ' X is reset to the chest width after CalcBackArmDepth, which received BArmDepth.
        BArmDepth.X = -(gdBodyWidth - BChest)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25

        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y - udtSetting.FacingWidth
        AddLineBP(BArmDepth, BSideWaist)
        Select Case udtStyle.BClosure
            Case 0, 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)

            Case Else
                dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP0.Y = BArmDepth.Y - udtSetting.FacingWidth
                dpP1.X = dpP0.X
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BSideWaist.Y
                AddLineBP(BSideWaist, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -(gdBodyWidth - udtSetting.FacingWidth)
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Facing Back"
        Call DrawText(dpP0, lyFacingBack)

        ' ADD SEAM ALLOWANCE
        If udtSetting.SeamAll > 0 Then Call AddSeams(lyFacingBack, colFacingBack, True)

        ' The piece is moved using -BHip, where the sundress and off-shoulder back routines use
        ' -FHip.
        dpP0.X = -BHip
        dpP0.Y = 0
        Call SeparatePieces(lyFacingBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a cross-panel front facing with straight sides. It runs FacingWidth along the shoulder
    ''' from the neck, with a grainline below the neck point. A line goes from the neck point to the
    ''' mirrored bust dart point, then down and across FacingWidth, then back up to the shoulder.
    ''' The back neckline facings follow.
    ''' </summary>
    Friend Sub SheathCrossPanelFrontFacing()
        Try
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            'PLOT FRONT FACING AT NECKLINE, AND SHOULDER AND VERTICAL DART
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)
            'NOW ADD VERTICAL CROSS GRAIN LINE AT NECK EDGE
            dpP0.X = NeckPt.X
            ' The grainline is 2 units long and starts 1 below the neck point.
            dpP0.Y = NeckPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = NeckPt.Y - 3
            DrawGrainline(dpP0, dpP1)
            giFBodySide = 1
            ' The dart point is mirrored across center front before the neck-to-dart edge is
            ' drawn.
            FUDartPoint.X = -FUDartPoint.X
            AddLineBP(NeckPt, FUDartPoint)

            CfHem.X = FUDartPoint.X
            CfHem.Y = FUDartPoint.Y - udtSetting.FacingWidth

            AddLineBP(FUDartPoint, CfHem)

            ' The lower corner is FacingWidth to the side of and below the dart point; the line
            ' from it back to ShoulderPt closes the outline.
            dpP0.X = CfHem.X - udtSetting.FacingWidth
            dpP0.Y = CfHem.Y
            AddLineBP(CfHem, dpP0)

            AddLineBP(dpP0, ShoulderPt)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y - 0.5
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

            If udtSetting.SeamAll > 0.0 Then
                Call AddSeams(lyFacingFront, colFacingFront, True)
            End If

            ' The back comes from the shared BackNecklineFacings routine, not from a matching back
            ' routine in this module.
            BackNecklineFacings()


        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Draws the ruched-inset front facing. It has a center-front segment from XIntFront down to
    ''' Halter and a neckline from XIntFront to where it meets a dart leg. Shoulder dart legs are
    ''' turned by SideDartAngle, and a bottom edge lies FacingWidth below the dart point. The back
    ''' neckline facings follow.
    ''' </summary>
    Friend Sub SheathRuchedInsetFrontFacing()

        Dim XIntFront As New Point2d
        Dim Fad As Double = 0
        Try
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)

            BustCupAdjustment(BustAdj)

            ' The lower dart point goes into dpP0 and is discarded, so FLDartPoint keeps its
            ' earlier value.
            GetFrontDartPoint(FUDartPoint, dpP0)
            CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cb / 2 'depth of bust: lower bustline
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) 'lower center front by one cup size depth
            ' Only ArmscyeTop.Y is set, as the reference height for XIntFront.
            ArmscyeTop.Y = gdpFShldPt.Y - (gdpFShldPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            XIntFront.X = 0

            ' Without ruching the center-front top sits FNeckDepth below the armhole top; with
            ' ruching it sits FNeckDepth below Cf.
            If udtStyle.Ruching = False Then
                XIntFront.Y = ArmscyeTop.Y - udtSetting.FNeckDepth
            Else
                XIntFront.Y = udtMeas.Cf - udtSetting.FNeckDepth
            End If

            Dim Halter As New Point2d
            Halter.X = 0
            ' Halter is the center-front bottom, FacingWidth below the dart point's height.
            Halter.Y = FUDartPoint.Y - udtSetting.FacingWidth

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight sits halfway along the shoulder plus ShoulderDartPos; e.g. a 5-unit
            ' shoulder and a 0.5 offset give 3 from NeckPt.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            ' ShoulderPt, and a turned copy of ShoulderRight written into ShoulderLeft, are swung
            ' about FUDartPoint by SideDartAngle; the unturned ShoulderRight stays as the other
            ' dart leg.
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt) 'find adjusted shldpt with angle

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft) 'find adjusted shldpt with angle

            DrawCF(XIntFront, Halter)

            dpP1.X = -20
            dpP1.Y = XIntFront.Y
            ' dpP1 at X = -20 on the same height gives the horizontal line through XIntFront a
            ' second point. FindInt crosses that line with ShoulderRight–FUDartPoint and writes
            ' the crossing into ShoulderRight.
            FindInt(XIntFront, dpP1, ShoulderRight, FUDartPoint, ShoulderRight)

            AddLineBP(XIntFront, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)

            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderLeft, FUDartPoint)


            ' The bottom edge runs from Halter to FacingWidth past the dart point's X, and then
            ' straight up to the turned shoulder point.
            dpP0.X = FUDartPoint.X - udtSetting.FacingWidth
            dpP0.Y = Halter.Y
            AddLineBP(Halter, dpP0)
            AddLineBP(ShoulderPt, dpP0)

            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyFacingFront, colFacingFront, True)
                ' With seam allowance, center-front marks extend SeamAll above XIntFront and
                ' SeamAll below Halter.
                dpP0.X = XIntFront.X
                dpP0.Y = XIntFront.Y + udtSetting.SeamAll
                DrawCF(XIntFront, dpP0)

                dpP0.X = Halter.X
                dpP0.Y = Halter.Y - udtSetting.SeamAll
                DrawCF(Halter, dpP0)
            End If

            BackNecklineFacings()


        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)

        End Try

    End Sub


    ''' <summary>
    ''' Draws a mock-wrap front facing that is symmetric about center front. Each side has a
    ''' shoulder segment FacingWidth long from the neck and a neckline arc from the neck point to
    ''' the global gdpInt1. Two inner arcs from the shoulder segment ends meet FacingWidth below
    ''' gdpInt1. The back neckline facings follow.
    ''' </summary>
    Friend Sub SheathMockWrapFrontFacing()
        'TUBE FRONT FACING used for bodice and sheath and wrap front bodice
        Dim Adj As Double = 0
        Dim NK As Point2d
        Dim R As Long = 0
        Try
            gActiveCAD.SetLayer(-1, lyFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            giFBodySide = 0
            BustCupAdjustment(BustAdj)
            CalcNeckline()
            ' The neck and shoulder points use the bust adjustment computed just above.
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            NK.X = NeckPt.X
            NK.Y = NeckPt.Y

            ' CfNeckPt is taken 0.25 along the shoulder and then 0.25 off it at a right angle, and
            ' serves as the middle point of the neckline arc.
            Locate(NeckPt, ShoulderPt, 0.25, CfNeckPt)
            LinePt(NeckPt, CfNeckPt, 0.25, gdRAngle, CfNeckPt)

            Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, P0)
            AddLineBP(NeckPt, P0)
            AddArcBP(NeckPt, CfNeckPt, gdpInt1)
            ' Negating X mirrors NeckPt and CfNeckPt across center front, so the second side
            ' repeats the same construction.
            CfNeckPt.X = -CfNeckPt.X
            NeckPt.X = -NeckPt.X

            P1.X = -P0.X
            P1.Y = P0.Y
            AddLineBP(NeckPt, P1)
            AddArcBP(NeckPt, CfNeckPt, gdpInt1)

            ' P2, FacingWidth below gdpInt1, is the shared end of both inner-edge arcs.
            P2.X = gdpInt1.X
            P2.Y = gdpInt1.Y - udtSetting.FacingWidth

            dpP0.X = P0.X + 0.1
            dpP0.Y = P0.Y - 0.25
            ' Control points 0.1 out and 0.25 down from each shoulder end keep the two inner arcs
            ' shallow near the shoulder.
            AddArcBP(P0, dpP0, P2)
            dpP0.X = P1.X - 0.1
            dpP0.Y = P1.Y - 0.25
            AddArcBP(P1, dpP0, P2)

            dpP0.X = gdpInt1.X - 0.5
            dpP0.Y = gdpInt1.Y + 0.25
            gsPieceName = "Facing Front"
            Call DrawText(dpP0, lyFacingFront)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(lyFacingFront, colFacingFront, True)

            BackNecklineFacings()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
