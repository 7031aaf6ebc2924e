' Draws empire-line waist darts for skirts and jumpsuit pants as lines in the active CAD drawing.
' Each public sub takes its dart positions from global gdpEmpire points or from point arguments
' and finds or computes a lower dart point. It then draws dart legs and a center line, choosing
' the shape by comparing the waist dart's height with a reference height and by whether the style
' text is "Pleated". dpP0 and dpP1 are scratch points shared by all subs and are assigned just
' before each use. EmpireSkirtBackWaistDarts and JumpsuitEmpirePantBackWaistDarts select no layer
' or color, so they draw on whatever is current when they are called.
Option Strict Off
Option Explicit On
Module modEmpireWaistDarts

    ''' <summary>
    ''' Passed to GetSkirtFinLength by the skirt subs; the back subs pass BackFinLength and
    ''' SideBackFinLength into both the front and back slots.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim CbHem As Point2d

    ''' <summary>
    ''' Scratch points: each is given both X and Y immediately before it is passed to a draw call.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d


    Dim FSideWaist As Point2d

    Dim FSideHip As Point2d

    Dim Int1 As Point2d

    ''' <summary>
    ''' Only the jumpsuit subs touch these fields; the princess subs declare parameters with the
    ''' same names, which shadow them.
    ''' </summary>
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    ''' <summary>
    ''' Lower front dart point: passed to GetFrontDartPoint by the skirt subs, computed directly by
    ''' the jumpsuit front sub, and the point where non-pleated legs meet.
    ''' </summary>
    Dim FLDartPoint As Point2d
    Dim FUDartPoint As Point2d

    Dim BLDartPoint As Point2d
    Dim BUDartPoint As Point2d

    ''' <summary>
    ''' P0 is passed to LocateMid with the two waist dart points and then serves as the upper end of
    ''' the dart center line.
    ''' </summary>
    Dim P0, P1 As Point2d
    Public Sub EmpireSkirtFrontWaistDarts()

        gbFDartHemInt = False

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Dim FrontRightWaist As Point2d
        Dim FrontLeftWaist As Point2d
        ' Copies of the global dart points; the pleated branches start their vertical legs from
        ' these copies.
        FrontRightWaist.X = gdpEmpireFRDart.X
        FrontRightWaist.Y = gdpEmpireFRDart.Y
        FrontLeftWaist.X = gdpEmpireFLDart.X
        FrontLeftWaist.Y = gdpEmpireFLDart.Y
        ' Three cases by the right dart's Y against RaiseWaist: above, below, or exactly equal.
        ' Only the above and equal cases draw the first pair of legs from the dart points.
        If gdpEmpireFRDart.Y > udtSetting.RaiseWaist Then
            DrawDartLeg(gdpEmpireFRDart, FrontRightWaist)
            DrawDartLeg(gdpEmpireFLDart, FrontLeftWaist)
            ' Pleated: each leg keeps its waist X and drops to the lower dart point's Y, so it is
            ' vertical. With FrontRightWaist (10, 2) and FLDartPoint.Y 8 the leg runs from (10, 2)
            ' to (10, 8).
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = FrontRightWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontRightWaist, dpP1)
                dpP1.X = FrontLeftWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontLeftWaist, dpP1)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)
            Else
                ' Non-pleated: both legs run from the single lower dart point to the waist points,
                ' forming a tapered dart.
                DrawDartLeg(FLDartPoint, FrontRightWaist)
                DrawDartLeg(FLDartPoint, FrontLeftWaist)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)

            End If
        ElseIf gdpEmpireFRDart.Y < udtSetting.RaiseWaist Then
            ' Same drawing as the other cases, but no legs are drawn from the dart points first.
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = FrontRightWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontRightWaist, dpP1)
                dpP1.X = FrontLeftWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontLeftWaist, dpP1)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)
            Else
                DrawDartLeg(FLDartPoint, gdpEmpireFRDart)
                DrawDartLeg(FLDartPoint, gdpEmpireFLDart)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)
            End If
        Else
            ' Equal-height case: the left leg is passed with its end points in the opposite order
            ' to the right leg.
            DrawDartLeg(gdpEmpireFRDart, FrontRightWaist)
            DrawDartLeg(FrontLeftWaist, gdpEmpireFLDart)
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = FrontRightWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontRightWaist, dpP1)
                dpP1.X = FrontLeftWaist.X
                dpP1.Y = FLDartPoint.Y
                DrawDartLeg(FrontLeftWaist, dpP1)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)
            Else
                DrawDartLeg(FLDartPoint, FrontRightWaist)
                DrawDartLeg(FLDartPoint, FrontLeftWaist)
                LocateMid(gdpEmpireFRDart, gdpEmpireFLDart, P0)
                DrawDartCenter(P0, FLDartPoint)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Back counterpart of EmpireSkirtFrontWaistDarts. It tests the left back dart's Y rather than
    ''' the right, and it sets no layer or color.
    ''' </summary>
    Public Sub EmpireSkirtBackWaistDarts()


        Dim dCb As Double
        Dim dCbVL As Double
        Dim dCbHW As Double
        Dim dCbWL As Double

        dCb = udtMeas.Cb / 2
        gbBDartHemInt = False
        ' Back lengths are passed into both the front and back slots.
        GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength, 0)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Dim BackRightWaist As Point2d
        Dim BackLeftWaist As Point2d
        BackRightWaist.X = gdpEmpireBRDart.X
        BackRightWaist.Y = gdpEmpireBRDart.Y
        BackLeftWaist.X = gdpEmpireBLDart.X
        BackLeftWaist.Y = gdpEmpireBLDart.Y
        If gdpEmpireBLDart.Y > udtSetting.RaiseWaist Then
            DrawDartLeg(gdpEmpireBRDart, BackRightWaist)
            DrawDartLeg(gdpEmpireBLDart, BackLeftWaist)
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = BackRightWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackRightWaist, dpP1)
                dpP1.X = BackLeftWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackLeftWaist, dpP1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)
            Else
                ' Only this branch calls DrawDartLegNew instead of DrawDartLeg; the front sub has
                ' no equivalent.
                DrawDartLegNew(BLDartPoint, BackRightWaist, 1, 1)
                DrawDartLegNew(BLDartPoint, BackLeftWaist, 1, 1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)

            End If
        ElseIf gdpEmpireBLDart.Y < udtSetting.RaiseWaist Then
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = BackRightWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackRightWaist, dpP1)
                dpP1.X = BackLeftWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackLeftWaist, dpP1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)
            Else
                DrawDartLeg(BLDartPoint, gdpEmpireBRDart)
                DrawDartLeg(BLDartPoint, gdpEmpireBLDart)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)
            End If
        Else
            DrawDartLeg(gdpEmpireBRDart, BackRightWaist)
            DrawDartLeg(BackLeftWaist, gdpEmpireBLDart)
            If udtStyleText.LStyle = "Pleated" Then
                dpP1.X = BackRightWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackRightWaist, dpP1)
                dpP1.X = BackLeftWaist.X
                dpP1.Y = BLDartPoint.Y
                DrawDartLeg(BackLeftWaist, dpP1)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)
            Else
                DrawDartLeg(BLDartPoint, BackRightWaist)
                DrawDartLeg(BLDartPoint, BackLeftWaist)
                LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
                DrawDartCenter(P0, BLDartPoint)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Princess variant: the right leg goes on the front layer and the left leg on the side-front
    ''' layer. Its WaistRightDart and WaistLeftDart parameters shadow the module fields of the same
    ''' name, so those fields are left untouched here.
    ''' </summary>
    Public Sub EmpireSkirtPrincessFrontWaistDarts(RWDart As Point2d, LWDart As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d)

        gbFDartHemInt = False

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Dim WaistRight As Point2d
            Dim WaistLeft As Point2d
            ' Each dart X is projected to Y 0; RWDart at (12, 3) gives WaistRight at (12, 0).
            WaistRight.X = RWDart.X
            WaistRight.Y = 0
            WaistLeft.X = LWDart.X
            WaistLeft.Y = 0
            ' Case chosen by WaistRightDart.Y against RWDart.Y; the left side follows the right
            ' side's case without being tested.
            If WaistRightDart.Y > RWDart.Y Then
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
                AddLineBP(WaistRightDart, WaistRight)
                AddLineBP(FLDartPoint, WaistRight)
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
                AddLineBP(WaistLeftDart, WaistLeft)
                AddLineBP(FLDartPoint, WaistLeft)
            ElseIf WaistRightDart.Y < RWDart.Y Then
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)

                ' When the dart point lies below, no line is drawn to Y 0; each leg joins the
                ' lower point directly to its dart point.
                AddLineBP(FLDartPoint, WaistRightDart)
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)

                AddLineBP(FLDartPoint, WaistLeftDart)
            Else
                gActiveCAD.SetLayer(-1, lyLFront)
                gActiveCAD.SetColor(-1, colLFront)
                ' Equal case: the leg starts from RWDart itself instead of WaistRightDart, then
                ' joins WaistRight to the lower point.
                AddLineBP(RWDart, WaistRight)
                AddLineBP(FLDartPoint, WaistRight)
                gActiveCAD.SetLayer(-1, lyLSFront)
                gActiveCAD.SetColor(-1, colLSFront)
                AddLineBP(WaistLeft, LWDart)
                AddLineBP(FLDartPoint, WaistLeft)
            End If
        ' The front layer and color are selected again so that drawing after this call does not
        ' land on the side-front layer.
        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)


    End Sub

    ''' <summary>
    ''' The parameter order is left before right, the reverse of the front princess sub, so callers
    ''' must pass arguments in that order. The right side goes on the side-back layer and the left
    ''' on the back layer.
    ''' </summary>
    Public Sub EmpireSkirtPrincessBackWaistDarts(LWDart As Point2d, RWDart As Point2d, WaistLeftDart As Point2d, WaistRightDart As Point2d)


        Dim dCb As Double
        Dim dCbVL As Double
        Dim dCbHW As Double
        Dim dCbWL As Double

        dCb = udtMeas.Cb / 2
        gbBDartHemInt = False
        GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength, 0)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Dim WaistRight As Point2d
        Dim WaistLeft As Point2d
        WaistRight.X = RWDart.X
        WaistRight.Y = 0
        WaistLeft.X = LWDart.X
        WaistLeft.Y = 0
            ' Case chosen by the left side's Y against LWDart.Y; the right side follows without
            ' its own test.
            If WaistLeftDart.Y > LWDart.Y Then
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
                AddLineBP(WaistRightDart, WaistRight)
                AddLineBP(WaistRight, BLDartPoint)
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                AddLineBP(WaistLeftDart, WaistLeft)
                AddLineBP(WaistLeft, BLDartPoint)
            ElseIf WaistLeftDart.Y < LWDart.Y Then
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
                AddLineBP(BLDartPoint, WaistRightDart)
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                AddLineBP(BLDartPoint, WaistLeftDart)
            Else
                gActiveCAD.SetLayer(-1, lyLSBack)
                gActiveCAD.SetColor(-1, colLSBack)
                AddLineBP(RWDart, WaistRight)
                AddLineBP(WaistRight, BLDartPoint)
                gActiveCAD.SetLayer(-1, lyLBack)
                gActiveCAD.SetColor(-1, colLBack)
                AddLineBP(WaistLeft, LWDart)
                AddLineBP(WaistLeft, BLDartPoint)
            End If
        ' Ends on the back layer and color so that later drawing does not stay on the side-back
        ' layer.
        gActiveCAD.SetLayer(-1, lyLBack)
        gActiveCAD.SetColor(-1, colLBack)


    End Sub
    ''' <summary>
    ''' Builds the dart from the global dart X values, with every Y offset by gdSideseam. It draws
    ''' two vertical legs, two converging legs, and a center line.
    ''' </summary>
    Public Sub JumpsuitEmpirePantFrontWaistDarts()

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdSideseam
        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdSideseam
        LocateMid(WaistRightDart, WaistLeftDart, FLDartPoint)
        ' The tip keeps the X from LocateMid and is placed LFDartLength below the offset waist;
        ' with gdSideseam 20 and LFDartLength 5 the tip Y is 15.
        FLDartPoint.Y = -udtSetting.LFDartLength + gdSideseam
        dpP1.X = WaistRightDart.X
        ' The vertical legs reach RaiseWaist above the offset waist; with RaiseWaist 3 and
        ' gdSideseam 20 that is Y 23.
        dpP1.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(WaistRightDart, dpP1)
        dpP1.X = WaistLeftDart.X
        dpP1.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(WaistLeftDart, dpP1)
        DrawDartLeg(WaistRightDart, FLDartPoint)
        DrawDartLeg(WaistLeftDart, FLDartPoint)
        ' The center line rises from the tip to that same raised height.
        dpP0.X = FLDartPoint.X
        dpP0.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(FLDartPoint, dpP0)

    End Sub
    Public Sub JumpsuitEmpirePantBackWaistDarts()
        'sets the waistRight and waist left dart points. Waist dart point is the distance up from the waist
        Dim BWaistLeft As Point2d
        ' Only BWaistLeft.Y feeds the drawing below; it is the back side-waist height shifted by
        ' gdSideseam.
        BWaistLeft.X = -gdBodyWidth
        BWaistLeft.Y = gdpBSideWaist.Y + gdSideseam
        Dim BWaistRight As Point2d
        BWaistRight.X = gdpBSideWaist.X
        BWaistRight.Y = gdpBSideWaist.Y + gdSideseam
        WaistLeftDart.X = gdpEmpireBLDart.X
        WaistLeftDart.Y = gdSideseam
        WaistRightDart.X = gdpEmpireBRDart.X
        WaistRightDart.Y = gdSideseam
        LocateMid(WaistRightDart, WaistLeftDart, BLDartPoint)
        ' The back tip lies LBDartLength below the offset waist, in the same way as the front tip.
        BLDartPoint.Y = -udtSetting.LBDartLength + gdSideseam
        ' Unlike the front sub, the vertical legs reach the side-waist height rather than
        ' RaiseWaist + gdSideseam.
        dpP0.X = WaistLeftDart.X
        dpP0.Y = BWaistLeft.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP1.X = WaistRightDart.X
        dpP1.Y = BWaistLeft.Y
        DrawDartLeg(WaistRightDart, dpP1)
        DrawDartLeg(WaistLeftDart, BLDartPoint)
        DrawDartLeg(WaistRightDart, BLDartPoint)
        ' The center line still rises to RaiseWaist + gdSideseam, so it can end at a different
        ' height from the vertical legs.
        dpP0.X = BLDartPoint.X
        dpP0.Y = udtSetting.RaiseWaist + gdSideseam
        DrawDartLeg(BLDartPoint, dpP0)


    End Sub


End Module
