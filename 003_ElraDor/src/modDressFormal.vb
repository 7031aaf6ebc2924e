''' <summary>
''' Drafts bodice pieces for several formal dress styles by computing 2D points and emitting lines,
''' arcs, notches, markings, labels and seams onto CAD layers. Most Subs follow the same path:
''' select a layer and colour, fetch lengths, dart points, bust adjustment and chest, waist and hip
''' widths into the module fields, derive armhole and seam points, draw, then add seams and move
''' pieces apart. Every point lives in a module-level field shared by all Subs, and results also
''' pass through globals such as gdFSideseamLength, gdFShLth and the gdp points, so each front Sub
''' must run before its back Sub, which reads the side seam length the front stored.
''' DressBallerinaFront calls DressBallerinaBack itself. Front halves are drawn from a centre line
''' at X = 0 and mirrored by negating X, while back pieces sit at negative X.
''' </summary>
Module modDressFormal
    ''' <summary>
    ''' R and L prefixed points hold mirrored copies of the corresponding points for the second body
    ''' side; only some of them are assigned in the Subs here.
    ''' </summary>
    Dim RNeckPt, RShoulderPt, LNeckPt, LShoulderPt As Point2d
    Dim RFArmDepth, RFSideWaist As Point2d
    Dim RBArmDepth, RBSideWaist As Point2d
    Dim LBArmDepth, LBSideWaist As Point2d
    Dim RArmscyeTop, LArmscyeTop As Point2d
    Dim RArmscyeBottom, LArmscyeBottom As Point2d
    Dim RUArmMid, LUArmMid As Point2d
    Dim RLArmMid, LLArmMid As Point2d

    ''' <summary>
    ''' Shared working fields: each Sub overwrites only the ones it uses, so a value left by an
    ''' earlier Sub can still be read by a later one, as DressOffShoulderBack does with
    ''' BackFinLength.
    ''' </summary>
    Dim RFUDartPoint, NeckInt1, NeckInt2, CfWaistPt, BWaistDartPt As Point2d
    Dim CfAtNeck, SideFrontFinLength, SideBackFinLength As Double
    Dim BLDartPoint, BArmDepth, BNeckPt, FSideHem, BSideHem As Point2d
    Dim FSideHip, BSideHip, BUDartPoint, DartPt As Point2d
    Dim FArmDepth, ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight As Point2d 'off shoulder
    Dim NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d 'off shoulder
    Dim SideDartAngle As Double
    Dim SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter As Point2d
    Dim SideTop, SideBottom As Point2d 'out shoulder
    Dim WaistLeftDart, WaistRightDart, SideAtArm As Point2d 'out shoulder
    Dim BChest, FChest As Double 'out shoulder
    Dim BSideWaist, dpP0, dpP1, dpP2 As Point2d 'out shoulder
    Dim FSideWaist As Point2d
    Dim Depth, FWaist, FWDart As Double
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
    Dim Int1, Int2, P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Dim FrontFinLength, BackFinLength, FHip, BHip As Double
    Dim MidChest As Point2d
    Dim SideBottomLength, SideTopLength As Double
    Dim BustAdj, BWaist, HemAllowance As Double
    Dim ShldNeck, BShldArm, MidShlth As Point2d
    Dim BExtension, BWDart As Double
    Dim FLDartPoint As Point2d

    Friend Sub DressOffShoulderFront()
        Try
            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)
            ' Side selector set to 0 for the first half; the Subs that draw both halves set it to
            ' 1 before the mirrored half.
            giFBodySide = 0

            ' CalcEmpireFrontDarts receives the FrontFinLength from this call; only afterwards is
            ' GetEmpireFinLength given both lengths.
            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Half the Cb measurement, e.g. Cb = 16 gives Depth = 8; the back Subs use Depth as
            ' the Y of the back arm depth.
            Depth = udtMeas.Cb / 2.0
            ' Shifts the arm depth by twice the bust cup adjustment, e.g. BustAdj = 0.25 adds 0.5
            ' to Y; this must follow CalcSheathSideBustDart, which produced FArmDepth.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Blousing is subtracted from the side waist Y, e.g. 14 with Blousing 0.5 gives 13.5.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            ' ArmscyeTop sits 0.375 past the shoulder point in X, less the chest width setting,
            ' and halfway in Y between shoulder and arm depth: shoulder Y 2 and arm depth Y 9 give
            ' 2 - (2 - 9) / 2 = 5.5, then FChestLevel and twice BustAdj are added.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2.0) + udtSetting.FChestLevel + (BustAdj * 2.0)
            ' LArmMid keeps ArmscyeTop's X and sits 0.25 lower in Y.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            OffShoulderFrontNeckline(BustAdj, ArmscyeTop, FrontFinLength, lyUFront, colUFront)

            DrawBustPt(BustAdj)

            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            ' Styles 1 and 2 leave a side bust dart gap, so the side seam is drawn as two segments
            ' and their lengths are summed; otherwise it is one straight line. gdFSideseamLength
            ' is what the back Subs use to size the back side seam.
            Select Case udtStyle.FDarts
                Case 1, 2
                    AddLineBP(FArmDepth, SideTop)
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            ' Publishes the side waist in the global point before EmpireFrontWaistline, which is
            ' called with no arguments.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            EmpireFrontWaistline()

            ' Label anchor 3 units to the right of the arm depth at the same height.
            dpP0.X = FArmDepth.X + 3.0
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            ' Seam allowances are added only for a positive SeamAll; zero leaves the net outline.
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUFront, colUFront, True)
            End If
            ' ULength 2 adds a belt piece after the bodice.
            If udtStyle.ULength = 2 Then BeltFront()

        Catch ex As Exception
            ' Reports the running method's name with the exception; the error is handled here, so
            ' the caller continues as if the Sub had finished.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the off-shoulder back on lyUBack; it reads gdFSideseamLength and the module's
    ''' BackFinLength left by DressOffShoulderFront and has no Try block, so exceptions reach the
    ''' caller.
    ''' </summary>
    Friend Sub DressOffShoulderBack()

        gActiveCAD.SetLayer(-1.0, lyUBack)
        gActiveCAD.SetColor(-1.0, colUBack)

        giBBodySide = 0

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb / 2.0

        ' Back arm depth measured in from -gdBodyWidth: gdBodyWidth 10 and BChest 9 give X = -1,
        ' at Y = Depth.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' BackFinLength here is whatever the module field already holds, since GetEmpireFinLength
        ' is only called after this line.
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        ' Locate is given BSideWaist, BArmDepth and the front's side seam length, writing back
        ' into BArmDepth, so the back side seam takes the front's length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' Mirror of the front formula: 0.375 inward from the back shoulder point plus BChestWidth
        ' in X, halfway between shoulder and arm depth in Y, with no bust term.
        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2.0)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        OffShoulderBackNeckline(ArmscyeTop, BackFinLength, lyUBack, colUBack)

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        ' WaistFit 3 gives a straight side by taking the arm depth X; FDarts 11 then moves the
        ' side waist 3 units further.
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        If udtStyle.FDarts = 11 Then BSideWaist.X = BSideWaist.X + 3.0
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        ' Label placed 4 units inside -gdBodyWidth and 2 units above Depth.
        dpP0.X = -(gdBodyWidth - 4.0)
        dpP0.Y = Depth - 2.0
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        If udtStyle.ULength = 2 Then BeltBack()

        ' The offset is computed into dpP0, the back layer is moved by it, and its X is kept in
        ' gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws both front halves as one piece with side bust darts, mirroring the first half by
    ''' negating X, then a separate upper front piece on lyYFront whose neck curve length is stored
    ''' in gdFNeckLength.
    ''' </summary>
    Friend Sub DressAsianFront()
        Try
            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)
            giFBodySide = 0

            ' Uses skirt finished lengths, and the HemAllowance returned is passed to
            ' AsianSheathNecklines.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            Depth = udtMeas.Cb / 2.0

            AsianSheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj, HemAllowance)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' UarmMid is 0.125 out and 0.75 below the shoulder point, so ArmscyeTop.X works out to
            ' shoulder X + 0.375 - FChestWidth, the same offset the off-shoulder Subs use.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2.0) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            AddLineBP(FArmDepth, SideTop)
            AddLineBP(SideBottom, FSideWaist)
            SideTopLength = LINELENGTH(FArmDepth, SideTop)
            SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
            gdFSideseamLength = SideTopLength + SideBottomLength
            ' FWaistStyle 1 moves the side waist Y to FrontFinLength after the side seam length
            ' has been measured, so gdFSideseamLength keeps the unmoved length.
            If udtStyle.FWaistStyle = 1 Then FSideWaist.Y = FrontFinLength

            ' Waistline runs from the centre line X = 0 to the side waist.
            dpP0.X = 0.0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            dpP0.X = -3.0
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            ' Second half: the side flag switches to 1 before the bust point is drawn again.
            giFBodySide = 1
            DrawBustPt(BustAdj)

            ' Mirrors every point the second half draws by negating X with Y unchanged, e.g.
            ' ArmscyeTop.X 6 becomes -6; a point left unflipped would be drawn on the first half.
            ArmscyeTop.X = -(ArmscyeTop.X)
            FArmDepth.X = -(FArmDepth.X)
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)
            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -(FUDartPoint.X)
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)

            ' Centre front neck height: Cf less the neck depth setting plus twice BustAdj, e.g. 14
            ' - 3 + 0.5 = 11.5.
            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2.0
            dpP0.X = 0.0
            dpP0.Y = CfAtNeck
            ' On the mirrored half the top edge runs straight from the centre front neck to the
            ' armhole top, then the lower armhole arc passes through LArmMid.
            AddLineBP(dpP0, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            FilledRectangleMarking(ArmscyeTop)
            AddLineBP(FArmDepth, SideTop)

            DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            AddLineBP(SideBottom, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            dpP0.X = 0.0
            dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)

            ' From here drawing goes to the upper front piece on its own layer and colour.
            gActiveCAD.SetLayer(-1.0, lyYFront)
            gActiveCAD.SetColor(-1.0, colYFront)

            NeckPt.X = -(gdpFNeckPt.X)
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -(gdpFShldPt.X)
            ShoulderPt.Y = gdpFShldPt.Y

            ' The neck curve is two arcs that meet at a point 0.6875 plus FNeckWidth in from
            ' NeckPt and 0.8125 plus FNeckHeight above CfAtNeck; the second arc ends at that same
            ' point.
            dpP0.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP0.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            dpP1.X = NeckPt.X - 0.25
            dpP1.Y = CfAtNeck + 1.75
            AddArcBP(dpP0, dpP1, NeckPt)
            LegLength = LENGTHOFARC(dpP0, dpP1, NeckPt)
            ' Second arc starts at centre front, with its middle point 0.25 out on the same
            ' height.
            dpP0.X = 0.0
            dpP0.Y = CfAtNeck
            dpP1.X = 0.25
            dpP1.Y = CfAtNeck
            dpP2.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP2.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            AddArcBP(dpP0, dpP1, dpP2)
            ' Total neck length is the sum of both arc lengths.
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2) + LegLength

            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2.0
            dpP0.X = 0.0
            dpP0.Y = CfAtNeck
            AddLineBP(dpP0, ArmscyeTop)

            NeckPt.X = -(gdpFNeckPt.X)
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -(gdpFShldPt.X)
            ShoulderPt.Y = gdpFShldPt.Y

            ' Shoulder line and upper armhole arc of the upper front piece, using the mirrored
            ' points.
            AddLineBP(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            dpP0.X = 3.0
            dpP0.Y = CfAtNeck + 2.0
            gsPieceName = "Upper Front"
            DrawText(dpP0, lyYFront)
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUFront, colUFront, True)
            End If
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyYFront, colYFront, True)
            End If

            ' Only the upper front layer is moved, 4 units in Y.
            dpP0.X = 0.0
            dpP0.Y = 4.0
            SeparatePieces(lyYFront, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Splits the off-shoulder front into a centre front piece on lyUFront and a side front piece
    ''' on lyUSFront, joined by a princess seam from the armhole top through the bust dart point to
    ''' the waist dart legs.
    ''' </summary>
    Friend Sub DressOffShoulderArmscyePrincessFront()
        Try
            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is computed here but not read later in this Sub.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            Depth = udtMeas.Cb / 2.0

            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Waist dart legs sit half the dart width either side of the dart point at the
            ' finished length, e.g. dart point X 3.5 and FWDart 1.0 give 4.0 and 3.0.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2.0)
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2.0)
            WaistLeftDart.Y = FrontFinLength

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2.0) + udtSetting.FChestLevel + BustAdj * 2.0
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            OffShoulderFrontNeckline(BustAdj, ArmscyeTop, FrontFinLength, lyUFront, colUFront)

            ' Centre front side of the princess seam: straight from the armhole top to the dart
            ' point and on to the right dart leg, with a notch 0.25 outward.
            AddLineBP(ArmscyeTop, FUDartPoint)

            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            ' Match marks 2 units from the dart point along each seam line; the side piece gets
            ' marks at the same distances so the panels align.
            Locate(FUDartPoint, ArmscyeTop, 2.0, P0)
            Locate(FUDartPoint, WaistRightDart, 2.0, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = 0.0
            dpP0.Y = WaistRightDart.Y
            ' Waistline of the centre front piece, from the right dart leg to X = 0.
            AddLineBP(WaistRightDart, dpP0)

            gActiveCAD.SetLayer(-1.0, lyUSFront)
            gActiveCAD.SetColor(-1.0, colUSFront)

            ' FWaistStyle 1 moves only the side front's waist to the finished length.
            If udtStyle.FWaistStyle = 1 Then FSideWaist.Y = FrontFinLength

            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)

            AddLineBP(FArmDepth, FSideWaist)

            Locate(FUDartPoint, ArmscyeTop, 2.0, P0)
            Locate(FUDartPoint, WaistLeftDart, 2.0, P1)
            ' P2, 1.75 along toward the left leg, is the middle point of the arc that rounds the
            ' side front seam between the two match marks.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeTop, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Side seam length is stored for the back Sub to match.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(WaistLeftDart, FSideWaist)

            dpP0.X = FArmDepth.X + 3.0
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3.0
            dpP1.Y = FrontFinLength + 3.0
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            dpP0.X = FUDartPoint.X + 1.0
            dpP0.Y = FArmDepth.Y - 1.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4.0
            dpP0.Y = FArmDepth.Y - 1.0
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUFront, colUFront, True)
            End If
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUSFront, colUSFront, True)
            End If
            ' Only the side front layer is moved; the centre front stays in place.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the armscye princess front, splitting the back into lyUBack and
    ''' lyUSBack; it reads gdFSideseamLength from the front and has no Try block.
    ''' </summary>
    Friend Sub DressOffShoulderArmscyePrincessBack()

        gActiveCAD.SetLayer(-1.0, lyUBack)
        gActiveCAD.SetColor(-1.0, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2.0

        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Back arm depth, e.g. gdBodyWidth 10 and BChest 9 give X = -1 at Y = Depth.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Back dart legs are placed at Y = 0, half the dart width either side of BUDartPoint, e.g.
        ' X -4 and width 1 give -4.5 and -3.5.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2.0
        WaistLeftDart.Y = 0.0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2.0
        WaistRightDart.Y = 0.0

        CalcBackShoulderDarts()

        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2.0)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        OffShoulderBackNeckline(ArmscyeTop, BackFinLength, lyUBack, colUBack)

        ' Centre back seam: an arc from the armhole top through a point 0.25 left and 0.1 below it
        ' to the dart point, then down to the left leg; the side back arc uses a different middle
        ' point, so the two curves differ.
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        '              UnderBust
        Select Case giGarmentType
            ' The under-bust line to -gdBodyWidth is drawn for dresses unless ULength is 4, and
            ' for jumpsuits only when ULength is 1.
            Case gtDress
                If udtStyle.ULength <> 4 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    AddLineBP(WaistLeftDart, dpP0)
                End If
            Case gtJumpsuit
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select

        gActiveCAD.SetLayer(-1.0, lyUSBack)
        gActiveCAD.SetColor(-1.0, colUSBack)

        ' CalcBackArmDepth receives the front side seam length, then the X is overridden with 0.25
        ' more chest: 10 and 9 give -0.75 instead of -1.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        FilledCircleMarking(ArmscyeTop)

        '                Dart
        AddLineBP(BUDartPoint, WaistRightDart)
        ' Middle point for the side back seam arc, directly above the dart point by 0.25.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        ' WaistFit 3 straightens the side seam and puts the side waist on the Y = 0 line.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0.0
        End If

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3.0
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3.0
        dpP1.Y = BackFinLength + 3.0
        DrawGrainline(dpP0, dpP1)

        AddLineBP(WaistRightDart, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        dpP0.X = -(gdBodyWidth - 1.0)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2.0
        dpP0.Y = BUDartPoint.Y + 1.0
        gsPieceName = "Side Back"
        DrawText(dpP0, lyUSBack)
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyUSBack, colUSBack, True)
        End If
        ' The side back is moved first and its X offset kept; the back is then moved 3 units less
        ' in X with no Y shift, and that X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3.0
        dpP0.Y = 0.0
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Draws a wrap-style ballerina front across both halves, one full-length side and one
    ''' shortened mirrored side joined by a diagonal curve, then calls DressBallerinaBack.
    ''' </summary>
    Friend Sub DressBallerinaFront()
        Try
            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)
            giFBodySide = 0

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2.0

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first raises the shoulder point 0.25 in Y, then Locate is
            ' given the negated length from the shoulder toward the neck; the resulting shoulder
            ' length is stored in gdFShLth for the back.
            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2.0) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Styles 4 to 6 get rotated upper darts; otherwise ArmscyeBottom equals ArmscyeTop, so
            ' the armhole is drawn without a dart gap.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y
            End Select

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Mirrored side: only the X values are negated into the R fields; RUArmMid and
            ' RLArmMid get X only.
            giFBodySide = 1
            RArmscyeTop.X = -(ArmscyeTop.X)
            RFArmDepth.X = -(FArmDepth.X)
            RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -(FSideWaist.X)
            RFSideWaist.Y = FSideWaist.Y
            RUArmMid.X = -(UarmMid.X)
            RLArmMid.X = -(LArmMid.X)

            ' The mirrored arm depth is re-placed along the side seam using a third of seam length
            ' plus blousing, e.g. (9 + 0) / 3 = 3.
            Locate(RFSideWaist, RFArmDepth, (gdFSideseamLength + udtSetting.Blousing) / 3.0, RFArmDepth)

            ' The diagonal edge is an arc from the first half's NeckPt across the centre to the
            ' shortened mirrored arm depth, its middle point 0.25 further out in X and 0.05 higher
            ' in Y.
            dpP0.X = RFArmDepth.X - 0.25
            dpP0.Y = RFArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, RFArmDepth)
            AddLineBP(RFArmDepth, RFSideWaist)
            ' Waistline spans both halves, from the side waist to its mirror.
            AddLineBP(FSideWaist, RFSideWaist)

            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            dpP0.X = -3.0
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            ' Called here so the back reads the gdFSideseamLength and gdFShLth this Sub just set.
            DressBallerinaBack()

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ballerina back: one full side and one shortened mirrored side; it relies on
    ''' gdFSideseamLength and gdFShLth from DressBallerinaFront.
    ''' </summary>
    Friend Sub DressBallerinaBack()

        gActiveCAD.SetLayer(-1.0, lyUBack)
        gActiveCAD.SetColor(-1.0, colUBack)
        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb / 2.0

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Side waist starts at minus the blousing, then Locate is given the arm depth, this point
        ' and the front side seam length to place the side waist.
        BSideWaist.Y = -udtSetting.Blousing

        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        ' After the dart calculation the arm depth is placed again from the side waist using the
        ' same length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder uses the front shoulder length gdFShLth so the shoulder seams match.
        Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' Lowers the shared back neck point by 0.25 in place; every later reader of gdpBNeckPt
        ' sees the lowered value.
        gdpBNeckPt.Y = gdpBNeckPt.Y - 0.25
        AddLineBP(gdpBNeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2.0) + udtSetting.BChestLevel

        DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

        AddLineBP(BArmDepth, BSideWaist)

        '       Left Back

        giBBodySide = 1
        ' The left back mirrors about X = -gdBodyWidth: width 10 and BChest 9 give -1 on the right
        ' side and -19 here; the side waist uses BHip less 0.75.
        LBArmDepth.X = -(gdBodyWidth + BChest)
        LBArmDepth.Y = BArmDepth.Y
        LBSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
        LBSideWaist.Y = BSideWaist.Y

        ' Same one-third shortening as the mirrored front side, so the diagonal edges match.
        Locate(LBSideWaist, LBArmDepth, (gdFSideseamLength + udtSetting.Blousing) / 3.0, LBArmDepth)

        dpP0.X = LBArmDepth.X + 0.25
        dpP0.Y = LBArmDepth.Y + 0.05
        ' Diagonal edge from the back neck point across to the shortened left side, middle point
        ' 0.25 inward in X.
        AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
        AddLineBP(LBArmDepth, LBSideWaist)
        AddLineBP(BSideWaist, LBSideWaist)

        dpP0.X = -(gdBodyWidth - 3.0)
        dpP0.Y = Depth + 2.0
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0.0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Cross panel front: a centre panel whose edge runs from the neck down to the bust dart point,
    ''' a side panel on lyUSFront, and a mirrored half whose diagonal crosses the centre; the dart
    ''' is moved into the shoulder by rotating points about FUDartPoint.
    ''' </summary>
    Friend Sub DressCrossPanelFront()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            FWDart = GetFrontDartWidth(FWaist, FHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2.0)

            Depth = udtMeas.Cb / 2.0

            HemAllowance = udtSetting.SeamAll

            WaistRightDart.X = FUDartPoint.X + (FWDart / 2.0)
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2.0)
            WaistLeftDart.Y = FrontFinLength
            ' WaistFit 3 straightens the side before the Empire darts are calculated; it is
            ' repeated after the rotation below.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            ' FExtension is a local; only BExtension is kept in the module.
            Dim FExtension As Double = 0.0
            GetExtensions(FExtension, BExtension)

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)

            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2.0) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            '               ShoulderRight
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder dart sits at half the shoulder length plus ShoulderDartPos from the
            ' neck, e.g. length 5 and position 0.5 give 3.0.
            LegLength = LegLength / 2.0 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            '               ArmscyeBottom
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each point is passed to LinePt with pivot FUDartPoint, its own distance from the
            ' pivot and SideDartAngle; ArmscyeBottom must be computed before ArmscyeTop is
            ' overwritten, and ShoulderRight stays unrotated for the centre panel.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            '               LArmMid
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            '               FArmDepth
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' After this ArmscyeTop and ArmscyeBottom are the same rotated point, so the side
            ' panel's armhole starts there.
            ArmscyeTop.X = ArmscyeBottom.X 'out shoulder
            ArmscyeTop.Y = ArmscyeBottom.Y 'out shoulder

            '               UarmMid 
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            '               ShoulderPt
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            '               ShoulderLeft
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Centre panel edge: neck to the shoulder dart leg, then straight down to the dart
            ' point.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)

            gActiveCAD.SetLayer(-1.0, lyUSFront)
            gActiveCAD.SetColor(-1.0, colUSFront)
            AddLineBP(ShoulderLeft, ShoulderPt)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' Side panel seam: from the rotated shoulder leg to a mark 2 units from the dart
            ' point, then an arc through P2 to the mark 2 units toward the left waist leg.
            Locate(FUDartPoint, ShoulderLeft, 2.0, P0)
            Locate(FUDartPoint, WaistLeftDart, 2.0, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, P1)
            ' Repeated after FArmDepth was rotated, so a straight side uses the rotated X.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3.0
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3.0
            dpP1.Y = FrontFinLength + 3.0
            DrawGrainline(dpP0, dpP1)

            '               FSideWaist
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            ' EmpirePrincessFrontWaistline receives the seam's lower mark and the dart point.
            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = ShoulderRight.X + 3.0
            dpP0.Y = FArmDepth.Y - 1.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4.0
            dpP0.Y = FArmDepth.Y - 1.0
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            gActiveCAD.SetLayer(-1.0, lyUFront)
            gActiveCAD.SetColor(-1.0, colUFront)
            ' Centre front grainline on X = 0, from the finished length up to the dart point
            ' height.
            dpP0.X = 0.0
            dpP0.Y = FrontFinLength
            dpP1.X = 0.0
            dpP1.Y = FUDartPoint.Y
            DrawGrainline(dpP0, dpP1)

            ' Mirrored half: X values are negated, but NeckPt is not, so the next line runs from
            ' the first half's neck across the centre to the mirrored dart point.
            giFBodySide = 1
            ArmscyeTop.X = -(ArmscyeTop.X)
            FArmDepth.X = -(FArmDepth.X)
            SideTop.X = -(SideTop.X)
            SideBottom.X = -(SideBottom.X)
            SideDartPt.X = -(SideDartPt.X)
            SideDartCenter.X = -(SideDartCenter.X)
            FSideWaist.X = -(FSideWaist.X)
            FUDartPoint.X = -(FUDartPoint.X)
            FLDartPoint.X = -(FLDartPoint.X) 'out shoulder
            UarmMid.X = -(UarmMid.X)
            LArmMid.X = -(LArmMid.X)
            WaistRightDart.X = -(WaistRightDart.X)

            dpP0.X = udtMeas.BustPoint
            dpP0.Y = udtMeas.BustDepth
            AddLineBP(NeckPt, FUDartPoint)

            ' From the mirrored dart point straight down to the mirrored waist dart leg at side
            ' waist height, then along the waist to X = 0.
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(FUDartPoint, dpP1)

            dpP0.X = 0.0
            dpP0.Y = FSideWaist.Y
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUFront, colUFront, True)
            End If
            If udtSetting.SeamAll > 0.0 Then
                AddSeams(lyUSFront, colUSFront, True)
            End If
            If udtStyle.ULength = 2 Then BeltFront()
            ' Only the side front layer is moved, and the side flag is reset to 0 for whatever
            ' runs next.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
            giFBodySide = 0

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
End Module
