Option Strict Off
Option Explicit On

Friend Module modSheathRaglanStyles

#Region "Module Level Variables"

    Dim FLDartPoint As Point2d, BUDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim SideHem As Point2d, BSideHem As Point2d
    Dim FExtension As Double, BExtension As Double
    Dim FMidNeck As Point2d, FMidChest As Point2d, FMidArm As Point2d, FLowerArm As Point2d, FArmDepth As Point2d
    Dim CfNeckPt As Point2d, CbNeckPt As Point2d
    Dim BMidNeck As Point2d
    Dim BMidChest As Point2d, BMidArm As Point2d, BLowerArm As Point2d
    Dim SideTopLength As Double, SideBottomLength As Double
    Dim BustAdj As Double, DartPt As Point2d
    Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d, ShoulderRight As Point2d
    Dim NeckPt As Point2d, ShoulderPt As Point2d
    Dim LArmMid As Point2d, UarmMid As Point2d
    Dim BSideWaist As Point2d
    Dim SideDartCenter As Point2d, SideDartPt As Point2d
    Dim WaistDartPt As Point2d, WaistDartCenter As Point2d
    Dim SideTop As Point2d, SideBottom As Point2d
    Dim WaistLeftDart As Point2d, WaistRightDart As Point2d
    Dim TopWristPt As Point2d, BottomWristPt As Point2d
    Dim BTopWristPt As Point2d, BBottomWristPt As Point2d
    Dim MidSideseam As Point2d
    Dim BHip As Double, BChest As Double
    Dim MidChest As Point2d
    Dim ShldNeck As Point2d, BShldArm As Point2d
    Dim FNeckSeam As Point2d, BNeckSeam As Point2d
    Dim FNeckSeam2 As Point2d, BNeckSeam2 As Point2d

    Dim HemAllowance As Double
    Dim FrontFinLength As Double, BackFinLength As Double, SideFrontFinLength As Double, SideBackFinLength As Double

    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpFirst As Point2d, dpSecond As Point2d
    Dim MidUnderarm As Point2d, MidShlth As Point2d

    Dim FChest As Double, Depth As Double, FHip As Double, Bsw As Double, FWaist As Double, BWaist As Double
    Dim FSideWaist As Point2d
    Dim P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, Int1 As Point2d
    Dim LegLength As Double
    Dim FUDartPoint As Point2d
    Dim BShHt As Double
    Dim FTopWrist As Point2d

#End Region

    Friend Sub SheathRaglanFront()
        Try
            'parameters for front skirt finishing
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            'Get bust/chest adjustment, dart point, chest, back chest...
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'calcuate waist/hip shapes, dart, side length edit sidewaist
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            'add bustline adjustment
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)

            ' The global copy is taken after the bust adjustment, so other routines see the
            ' adjusted point.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            'draw neckline,add shoulder
            RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, HemAllowance)

            'raglan armhole shapes
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' These offsets, 1/8 out and 3/4 down from the shoulder point, match UarmMid in
            ' CalcRaglanSleeveFrontArmhole, so the curve used for placement is the one that gets
            ' measured.
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75
            ' gdFArmLength is read here but set at the end of CalcRaglanSleeveFrontArmhole, so
            ' these points follow the armhole length from the previous draft. For example, 18 puts
            ' the mid arm at 8 and the lower arm at 7.75.
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            ' The front uses -gdRAngle and the back uses +gdRAngle because the pieces are
            ' mirrored; keep the two signs paired.
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)

            DrawBustPt(BustAdj)
            AddArcBP(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)

            'Draw waist shapes ---------------------------------------------------------------------

            Select Case udtStyle.FDarts

                Case 1
                    'if false bottom dart has waist and side hips just equal
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X

                    AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    'add true dart lines from Armdepth to side Top
                    DrawDartLeg(SideDartPt, SideTop)
                    DrawDartLeg(SideDartPt, SideBottom)
                    TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)

                    AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    ' The length is the sum of the two seam segments and leaves out the dart legs.
                    ' For example, 4 + 6 gives 10.
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case 2
                    'if false bottom dart has waist and side hips just equal
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X

                    AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)

                    AddLineBP(SideDartPt, SideTop)
                    AddLineBP(SideDartPt, SideBottom)

                    AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case Else
                    'if waist 3 then sidewalist x to armdepth x
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    ' gdFSideseamLength is read by SheathRaglanBack to place the back arm depth,
                    ' so every Case must set it before SheathRaglanBack is called below.
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    AddLineBP(FArmDepth, FSideWaist)

            End Select

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            If giGarmentType <> gtJumpsuit Then DrawSheathFrontSkirt(FSideWaist, FHip)

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)

            'Draw back pattern shape
            SheathRaglanBack()

            ' dpP0 still holds the back separation offset, so both coordinates are reset here.
            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            'update armhole info
            CalcRaglanSleeveFrontArmhole(FArmDepth)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' This sub has no Try; when it is called from SheathRaglanFront, its errors are reported under
    ''' that name.
    ''' </summary>
    Friend Sub SheathRaglanBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        'parameters for front skirt finishing
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        'get back dart point, chest, back chest..
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        Bsw = (udtMeas.BWidth / 2) + gdDesignEase
        ' Pythagoras gives the vertical rise of the shoulder from the slope and half the back
        ' width. For example, slope 10 and width 12 give sqrt(100 - 36) = 8, plus half the ease.
        ' If the slope is below half the width, Math.Sqrt returns NaN.
        BShHt = Math.Sqrt((gdBSlope ^ 2) - ((udtMeas.BWidth / 2) ^ 2)) + (gdDesignEase / 2)

        UarmMid.X = -(gdBodyWidth - (Bsw - 0.5)) + udtSetting.BChestWidth
        UarmMid.Y = BShHt - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = -(gdBodyWidth - (Bsw - 0.5)) + udtSetting.BChestWidth
        ' ArmscyeTop lies 60% of the way down from BShHt to Depth. For example, 8 and 3 give 8 - 5
        ' * 0.6 = 5, before chest level and arm drop.
        ArmscyeTop.Y = (BShHt - ((BShHt - Depth) * 0.6)) + udtSetting.BChestLevel - udtSetting.Armdrop

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The back arm depth is placed gdFSideseamLength from the back side waist, so the back
        ' side seam takes the front length; it depends on the front being drafted first.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        CalcBackArmscyeDarts()             'need to adjust back armpit dart to accomodate back sleeve width

        'locate back arm curve parts
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
        LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)

        'adjust back mid arm location
        LocateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
        Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
        LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)
        AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)

        AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
        FilledCircleMarking(gdpBMidArm)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)                            'add side waist to armhole

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()               'add dart to back waist

        If giGarmentType <> gtJumpsuit Then DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)

        'separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

        'Update info for sleeve
        CalcRaglanSleeveBackArmhole(BArmDepth)

    End Sub

    Friend Sub WarmUpFront()
        Try
            Dim dpInt As Point2d  'used only for locating

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            'add casing width for raised hip 
            If udtStyle.CasingStyle = 1 Then
                ' This writes into the shared settings; WarmUpBack applies the same rule and the
                ' two must stay equal. For example, a waistband of 1 gives a casing of 3.
                udtSetting.CasingWidth = 2 + udtSetting.WaistbandWidth
            Else
                udtSetting.CasingWidth = 0      'for flared or straight hip
            End If

            '01 parameters for front skirt finishing
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            'calculate front points ------------------------------------------------------------
            'Get bust/chest adjustment, dart point, chest, back chest...
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Quarter of chest plus ease. For example, 36 + 4 gives 10.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' "/" is floating division, so 15 gives 10 with no truncation.
            Depth = udtMeas.Cf / 3 * 2      'used to locate the Bust level

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' The side waist is 0.75 inside the hip. For example, FHip 10 gives X = -9.25.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

            CalcNeckline()
            CalcNeckShoulderPoints(0)
            NeckPt.X = gdpFNeckPt.X              'no shoulder adjustment for Cap sleeves
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'neckline closures ------------------------------------------------------------
            'first get the F & B extension
            GetExtensions(FExtension, BExtension)

            'draw neckline closures
            DrawCenterFront(0, BustAdj, (FrontFinLength - udtSetting.CfExtension), FExtension, HemAllowance, lyUFront, colUFront)

            'extra neckline for Tight necklines
            FMidNeck.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
            FMidNeck.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight

            'draw lower neckline on sleeve layer
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP1.X = gdpFNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y + 1.75
            AddArcBP(gdpFNeckPt, dpP1, FMidNeck)

            '05 Draw warmup sleeve ----------------------------------------------------
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            FTopWrist.X = TopWristPt.X                                                                 'set public topwristpoint
            FTopWrist.Y = TopWristPt.Y
            ' Half the hem circumference at a right angle from the top wrist. For example, 10
            ' gives 5; the back turns the opposite way.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            AddLineBP(TopWristPt, BottomWristPt)

            ' P0 and P1 sit half the side length from the arm depth. P2 is their midpoint, then it
            ' is pulled to half its distance from the arm depth. LegLength is reused as a scratch
            ' length.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
            P2 = LocateMid1(P0, P1)
            LegLength = LINELENGTH(FArmDepth, P2)
            Locate(P2, FArmDepth, LegLength / 2, P2)

            'location for bicep/elbow
            LocateMid(gdpFNeckPt, TopWristPt, dpInt)
            ' (Bicep + 1) / 2 sets the scoop width. For example, bicep 11 gives 6, which is 0.5
            ' beyond half the bicep.
            Locate(dpInt, P2, (udtMeas.Bicep + 1) / 2, P2)         'scoop at bicep width, out 0.5"

            LocatePtArc(P1, P2, P0, 0.25, P3)
            ' The Y values are forced to 0.25 and 0.31 above P2, replacing the computed heights.
            P1.Y = P2.Y + 0.25
            P3.Y = P1.Y + 0.06
            AddArcBP(P1, P3, P2)

            'add tight neckline detail
            AddLineBP(FMidNeck, P2)
            FilledRectangleMarking(P2)

            AddLineBP(BottomWristPt, P1)
            FilledCircleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            'add bigger tight neckline detail on pattern layer
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            AddArcBP(dpP0, dpP1, FMidNeck)

            '06 ---------------------------------------------------------------------------
            'Draw upper curve of sleeve
            DrawBustPt(BustAdj)
            LocatePtArc(P0, P2, P1, 0.25, P4)               'add scoop
            AddArcBP(P0, P4, P2)
            'add tight neckline detail
            AddLineBP(FMidNeck, P2)
            FilledRectangleMarking(P2)

            '-----------------------------------------------------------------------------
            'warmup body pattern
            'Draw waist shapes
            'draw side waist shape
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X                'straight waist
            ' The body side seam ends at the mid-side point P0; the scoop arc from P0 to P2
            ' continues it.
            AddLineBP(FSideWaist, P0)
            FilledCircleMarking(P0)

            'Draw waist shapes
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            'draw skirt, front skirt on mid front for English dart
            If giGarmentType <> gtJumpsuit Then DrawSheathFrontSkirt(FSideWaist, FHip)

            'add text for piece
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            'add seam Allowance
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)

            dpP0.X = 0                  'sets where pieces will be aligned
            dpP0.Y = FTopWrist.Y
            dpP1.X = 0
            dpP1.Y = 0

            AlignPieces(lyUSleeve, gdpFNeckPt, FTopWrist, dpP0, dpP1)

            dpP0.X = 0                  'add grainlines
            dpP0.Y = FTopWrist.Y - 3
            dpP1.X = 0
            dpP1.Y = -5
            DrawGrainline(dpP0, dpP1)

            'Draw back pattern
            WarmUpBack(FTopWrist)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This sub has no Try, so its errors are reported by WarmUpFront. It reads gdFShLth and
    ''' BExtension, which only WarmUpFront sets.
    ''' </summary>
    Friend Sub WarmUpBack(FTopWrist As Point2d)
        Dim dpNeckArc As Point2d, dpInt As Point2d  'used only for locating
        Dim MidLine As Point2d, mLine As Point2d, m1I As Point2d, m2I As Point2d
        Dim LenSleeve As Double, s1 As Double

        'add casing width for raised hip 
        If udtStyle.CasingStyle = 1 Then
            udtSetting.CasingWidth = 2 + udtSetting.WaistbandWidth
        Else
            udtSetting.CasingWidth = 0      'for flared or straight hip
        End If

        '01 parameters for front skirt finishing
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        'calculate back points ------------------------------------------------------------
        'Get bust/chest adjustment, dart point, chest, back chest..
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)


        ' Depth comes from Cf, not Cb, so the back arm depth sits at the same height as the front.
        Depth = udtMeas.Cf / 3 * 2      'used to locate the Bust level

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        'locate back waist
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        'back side waist can't be eased

        'locate back armhole information
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        NeckPt.X = gdpBNeckPt.X              'no shoulder adjustment for Cap sleeves
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'draw back closure lines
        DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtSetting.BNeckHeight
        'Get center of back neck curve & section of
        LocateMidArc(CbNeckPt, dpP1, NeckPt, BMidNeck)              'center of back neck curve
        AddArcBP(CbNeckPt, dpP1, BMidNeck)             'section of back neck curve

        ' The length covers the whole neck curve to NeckPt, although the arc drawn on layer 104
        ' stops at BMidNeck.
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, NeckPt)

        'extra neckline for thigh necklines
        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)

        dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth        'this point follow back neck curve
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y
        LocatePtArc(NeckPt, dpP1, dpP0, 0.25, dpNeckArc)
        AddArcBP(BMidNeck, dpNeckArc, NeckPt)

        '05 Draw warmup sleeve ----------------------------------------------------
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)      'This is corrected in Update sleeve 
        ' ShoulderPt is moved to the front shoulder length on the back shoulder line; the bottom
        ' wrist is located toward this moved point.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)      'is the back sleeve width to the bottom

        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        AddLineBP(TopWristPt, BottomWristPt)

        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
        Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
        P2 = LocateMid1(P0, P1)
        LegLength = LINELENGTH(BArmDepth, P2)
        Locate(P2, BArmDepth, LegLength / 2, P2)

        'start curve at mid front armpit
        LocateMid(NeckPt, TopWristPt, dpInt)
        Locate(dpInt, P2, (udtMeas.Bicep + 1) / 2, P2)         'scoop at bicep width, out 0.5"

        LocatePtArc(P1, P2, P0, 0.25, P3)
        P1.Y = P2.Y + 0.25
        P3.Y = P1.Y + 0.06
        AddArcBP(P1, P3, P2)

        'end here
        AddLineBP(BottomWristPt, P1)
        FilledCircleMarking(P1)
        AddLineBP(BMidNeck, P2)
        FilledCircleMarking(P2)

        'add mid line
        LenSleeve = LINELENGTH(TopWristPt, BottomWristPt)
        Locate(BottomWristPt, TopWristPt, LenSleeve / 4, MidLine)
        Locate(BottomWristPt, TopWristPt, LenSleeve / 4 - 0.5, m2I)

        'add details
        Locate(MidLine, TopWristPt, 1, m1I)
        Locate(MidLine, TopWristPt, 1.5, mLine)

        ' Slit length is 4.5 for Tailored and 3 for Bias Bound and loop cuffs. The listed cuff
        ' numbers and any other value draw no slit.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                s1 = 4.5
                Locate(MidLine, TopWristPt, s1, m1I)
                LinePt(MidLine, m1I, s1, gdRAngle, m1I)
                DrawDartLeg(MidLine, m1I)
            Case "Bias Bound"
                s1 = 3
                Locate(MidLine, TopWristPt, s1, m1I)
                LinePt(MidLine, m1I, s1, gdRAngle, m1I)
                ' Legs run to points 1/8 on each side of MidLine, giving a 1/4 opening.
                Locate(MidLine, BottomWristPt, 1 / 8, m2I)
                DrawDartLeg(m1I, m2I)
                FilledEaseCircleMarking(m2I)
                Locate(MidLine, BottomWristPt, -1 / 8, m2I)
                DrawDartLeg(m1I, m2I)
                DrawDartLeg(MidLine, m1I)
            Case Else                      'add cuff
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18

                        Case 2                            'loop cuff
                            s1 = 3
                            Locate(MidLine, TopWristPt, s1, m1I)
                            LinePt(MidLine, m1I, s1, gdRAngle, m1I)
                            Locate(MidLine, BottomWristPt, 1 / 8, m2I)
                            DrawDartLeg(m1I, m2I)
                            FilledEaseCircleMarking(m2I)
                            Locate(MidLine, BottomWristPt, -1 / 8, m2I)
                            DrawDartLeg(m1I, m2I)
                            DrawDartLeg(MidLine, m1I)
                        Case Else
                    End Select
                End If

        End Select

        'Draw Back sleeve shape ----------------------------------------------------
        'Draw upper curve of sleeve at new back neckline
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        LocatePtArc(P0, P2, P1, 0.25, P4)               'add scoop
        AddArcBP(P0, P4, P2)
        'add tight neckline marking
        AddLineBP(BMidNeck, P2)
        FilledCircleMarking(P2)

        'warmup body pattern
        'Draw waist shapes
        'draw side waist shape
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X                'straight waist
        AddLineBP(BSideWaist, P0)
        FilledCircleMarking(P0)

        'Draw  back waist shapes
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        'coped down version of front skirt
        If giGarmentType <> gtJumpsuit Then DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = 0                  'sets where pieces will be aligned
        dpP0.Y = FTopWrist.Y
        dpP1.X = 0
        dpP1.Y = 0

        AlignPieces(lySleeve, gdpBNeckPt, TopWristPt, dpP0, dpP1)

        'add piece name for sleeve
        dpP0.X = 1
        dpP0.Y = CbNeckPt.Y / 6
        gsPieceName = "Sleeve"
        DrawText(dpP0, lySleeve)

        ChangeLayers(lySleeve, lyUSleeve, colUSleeve)

        'Draw back text
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y / 2
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        'Draw seam Allowance
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        ' Seams on layer 120 come after ChangeLayers, so they cover both the front and back sleeve
        ' parts.
        If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)

        'separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

        'separate sleeve
        dpP0.X = FHip * 1.5
        dpP0.Y = 10
        SeparatePieces(lyUSleeve, dpP0)
    End Sub

    ''' <summary>
    ''' The armhole length is measured on a nominal two-arc shape, not the drawn arcs. The total
    ''' feeds the placement of the raglan points in the next draft.
    ''' </summary>
    Friend Sub CalcRaglanSleeveFrontArmhole(FArmDepth As Point2d)
        'after sheath pattern generated know how the armhole was edited
        ShoulderPt.X = gdpFShldPt.X                            'if pt changed above foll through
        ShoulderPt.Y = gdpFShldPt.Y
        UarmMid.X = ShoulderPt.X + 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
        ' ArmscyeTop is halfway between the shoulder and the arm depth, plus the chest level. For
        ' example, 16 and 8 give 12.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot

    End Sub
    Friend Sub CalcRaglanSleeveBackArmhole(BArmDepth As Point2d)
        'after sheath pattern generated know how the armhole was edited

        'UFA info changed in UpdateSleeve
        ShoulderPt.X = gdpBShldPt.X                            'if pt changed above foll through
        ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ' The offsets mirror the front's: -1/4 + BChestWidth here against +1/4 - FChestWidth.
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

    End Sub

End Module
