' Drafts the front and back pattern pieces of a strapped sheath dress in three styles: a plain
' front with an optional side bust dart, a front with the bust dart turned into the armhole, and
' an armhole princess seam that splits front and back into center and side panels. Each routine
' loads measurements into module fields and runs the neckline helper before the armhole steps,
' which read the shoulder and armhole-intersection globals. It then builds the armhole, strap end,
' side seam, waist darts and skirt before adding seams and labels. The front routines store
' gdFSideseamLength, which the back routines pass to CalcBackArmDepth, so a front must be drafted
' before its back. Pieces drawn on their own layers are moved apart, and their X offsets are kept
' in globals.
Option Strict Off
Option Explicit On

Module modSheathsStrapped
    ''' <summary>
    ''' Points and lengths shared by the drafting routines below. Most are refilled near the start
    ''' of each routine. dpP0, dpP1 and P0 to P2 serve as scratch points for markers, labels and
    ''' piece offsets.
    ''' </summary>
    Private FLDartPoint As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d
    Private BackFinLength As Double
    Private BNeckPt As modStructures.Point2d
    Private SideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private DartPt As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private UarmMid As modStructures.Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private WaistDartCenter As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private SideAtArm As modStructures.Point2d
    Private BChest As Double
    Private BSideWaist As modStructures.Point2d
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private LegLength As Double
    Private Int1 As modStructures.Point2d
    Private Int2 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d
    Private P7 As modStructures.Point2d
    Private FrontFinLength As Double
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private MidChest As modStructures.Point2d
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private ShldNeck As modStructures.Point2d
    Private BShldArm As modStructures.Point2d
    Private MidShlth As modStructures.Point2d
    Private BWDart As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double

    ''' <summary>
    ''' Drafts the one-piece front. Any exception is handed to GeneralError together with this
    ''' method's name, which is read by reflection.
    ''' </summary>
    Friend Sub StrappedSheathFront()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Raises the underarm point by twice the cup adjustment after the side dart has been
            ' placed. For example, a BustAdj of 0.25 lifts it by 0.5, and the armhole and side
            ' seam below start from the lifted point.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Depth = udtMeas.Cb / 2

            ' Runs before the armhole steps, which read gdpFNeckPt, gdpFShldPt and gdpFArmscyeInt.
            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            ' Guide point 0.125 out from the shoulder tip and 0.75 below it. It is used as the
            ' middle point when the upper armhole arc is measured.
            UarmMid.X = ShoulderPt.X + 2 * 0.0625 : UarmMid.Y = ShoulderPt.Y - 3 * 0.25
            ' ArmscyeTop sits on the chest-width line. X is ShoulderPt.X + 0.375 - FChestWidth,
            ' and Y is halfway between shoulder and underarm plus FChestLevel. For example, a
            ' shoulder Y of 16 and an underarm Y of 8 give 12 + FChestLevel.
            ArmscyeTop.X = UarmMid.X + 4 * 0.0625 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            ' Middle point of the lower armhole arc, 0.25 straight below ArmscyeTop.
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 4 * 0.0625
            DrawBustPt(BustAdj)
            UarmMid.X = gdpFShldPt.X + 2 * 0.0625 : UarmMid.Y = gdpFShldPt.Y - 3 * 0.25
            ' gdFArmTop is measured along the arc from the shoulder through UarmMid to ArmscyeTop,
            ' not along the straight line drawn to gdpFArmscyeInt.
            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            ' Strap end: a horizontal line StrapWidth long, running right from the armhole
            ' intersection.
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' The total armhole length is the upper and lower parts added together.
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            FilledRectangleMarking(ArmscyeTop)

            ' FDarts chooses the side seam. A value of 1 draws a side bust dart with trued legs, 2
            ' draws the dart as plain lines, and any other value gives one straight seam from
            ' underarm to waist. In both dart cases the stored seam length adds only the two seam
            ' segments, so the dart legs are left out.
            Select Case udtStyle.FDarts
                Case 1
                    ' With WaistFit 3 the waist point takes the X of the dart's lower leg, so the
                    ' seam below the dart runs straight down.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If

                    AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    DrawDartLeg(SideDartPt, SideTop)
                    DrawDartLeg(SideDartPt, SideBottom)
                    TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
                    AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If

                    AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    AddLineBP(SideDartPt, SideTop)
                    AddLineBP(SideDartPt, SideBottom)
                    AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case Else
                    ' With no dart, WaistFit 3 lines the waist up under the underarm point, making
                    ' the side seam vertical.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If

                    AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'hemline.
            If giGarmentType <> gtJumpsuit Then
                ' For jumpsuits this routine draws neither the skirt nor, below, the seam
                ' allowances.
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            ' The label is placed 4 right of and 2 below the underarm point.
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Front with the bust dart moved into the armhole. The lower armhole, underarm and side are
    ''' turned about the bust point by the side-dart angle, and the gap left at the armhole is drawn
    ''' as the dart.
    ''' </summary>
    Friend Sub StrappedSheathFrontDarts()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Angle at the bust point between the two side-dart legs. It is taken before FArmDepth
            ' is raised.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Depth = udtMeas.Cb / 2

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 2 * 0.0625 : UarmMid.Y = ShoulderPt.Y - 3 * 0.25
            ArmscyeTop.X = UarmMid.X + 4 * 0.0625 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 4 * 0.0625

            ' gdFShLth keeps the shoulder length. ShoulderRight is placed half that length plus
            ' ShoulderDartPos from the neck; for example, 5 and 0.5 give 3.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Each point is measured from FUDartPoint first and then passed with that length and
            ' the dart angle, so it stays the same distance from the bust point. LArmMid and
            ' FArmDepth are both the input and the result, which is why the length is read
            ' beforehand.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawBustPt(BustAdj)
            UarmMid.X = gdpFShldPt.X + 0.125 : UarmMid.Y = gdpFShldPt.Y - 0.25 * 3
            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            ' The lower armhole now starts at the turned ArmscyeBottom, so the arc and gdFArmBot
            ' follow the shifted shape.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            FilledRectangleMarking(ArmscyeTop)

            ' TrueDartEnd derives DartPt from the two armhole legs and the bust point, and both
            ' legs are then drawn to that end.
            TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
            DrawDartLeg(ArmscyeTop, DartPt)
            DrawDartLeg(ArmscyeBottom, DartPt)

            ' With the side dart moved away, the side seam is one straight line, and
            ' gdFSideseamLength is a single length.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'hemline.
            If giGarmentType <> gtJumpsuit Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            ' The label sits 2 right of the underarm, level with the bust point.
            dpP0.X = FArmDepth.X + 2 : dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back piece. There is no Try here, so exceptions reach the caller. It depends on
    ''' gdFSideseamLength having been set by a front routine.
    ''' </summary>
    Friend Sub StrappedSheathBack()
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb / 2

        ' The back is drafted at negative X. For example, a gdBodyWidth of 20 and a BChest of 9
        ' put the underarm at X -11, with Y at half of udtMeas.Cb.
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth
        ' Uses the front side seam length stored earlier. BArmDepth is passed in with the starting
        ' value set just above.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        StrappedBackNecklines(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 2 * 0.0625 : UarmMid.Y = ShoulderPt.Y - 3 * 0.25

        ' Mirrors the front: X is ShoulderPt.X - 0.375 + BChestWidth, and Y is midway between
        ' shoulder and underarm plus BChestLevel.
        ArmscyeTop.X = UarmMid.X - 4 * 0.0625 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        AddLineBP(gdpBArmscyeInt, ArmscyeTop)

        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        ' The strap end runs left from the intersection, StrapWidth long.
        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth : dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        ' X is reassigned here, so any X left by the calls above is replaced while their Y stays.
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Middle point of the lower back armhole arc, 0.25 below ArmscyeTop.
        dpP1.X = ArmscyeTop.X : dpP1.Y = ArmscyeTop.Y - 0.25

        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        FilledCircleMarking(ArmscyeTop)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If

        AddLineBP(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'hemline.
        If giGarmentType <> gtJumpsuit Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        ' The label goes 3 in from -gdBodyWidth and 2 below the underarm.
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If

        ' Moves the back layer by the offset that GetSeparatePiecesBackOffset returns, and keeps
        ' its X in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Front split by a princess seam from the armhole, through the bust point, to the waist.
    ''' lyUFront holds the center front and lyUSFront the side front.
    ''' </summary>
    Friend Sub StrappedSheathArmscyePrincessFront()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' FWDart sets the gap between the two waist ends of the princess seam.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Depth = udtMeas.Cb / 2

            ' The waist ends sit on the waist line at Y 0, centered under the bust point. For
            ' example, a bust X of 4 and an FWDart of 1 give 4.5 and 3.5.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 2 * 0.0625 : UarmMid.Y = ShoulderPt.Y - 3 * 0.25
            ArmscyeTop.X = UarmMid.X + 4 * 0.0625 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 4 * 0.0625

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Same turn about the bust point as in the armhole-dart front. Each length is read
            ' before its point is replaced.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            UarmMid.X = gdpFShldPt.X + 2 * 0.0625 : UarmMid.Y = gdpFShldPt.Y - 3 * 0.25
            AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)

            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            AddLineBP(gdpFArmscyeInt, dpP0)

            FilledRectangleMarking(ArmscyeTop)

            ' Center-front edge: ArmscyeTop to the bust point to the right waist end. It gets a
            ' 0.25 notch at the waist and markers 2 along each leg from the bust point.
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Lines from here on go to the side-front layer, which AddSeams and SeparatePieces
            ' below handle apart from the center front.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)

            ' P0 and P1 lie 2 from the bust point along the side-front legs, and P2 lies 1.75
            ' along the waist leg. The arc P0-P2-P1 rounds off the side-front edge short of the
            ' bust point itself.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' Grainline 3 right of the underarm, running from its height to FrontFinLength + 3.
            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'hemline.
            If giGarmentType <> gtJumpsuit Then
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            dpP0.X = FUDartPoint.X + 1 / 2 : dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)
            End If

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUSFront, colUSFront, True)
            End If

            ' Only the side-front layer is moved; the center front stays where it was drawn.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back split by a princess seam that curves from ArmscyeTop to BUDartPoint and runs on to the
    ''' waist. lyUBack holds the center back and lyUSBack the side back.
    ''' </summary>
    Friend Sub StrappedSheathArmscyePrincessBack()
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth

        ' The waist ends are centered on the back dart point. For example, a BUDartPoint.X of -5
        ' and a BWDart of 1 give -5.5 and -4.5.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' After CalcBackArmDepth the underarm X is set 0.25 further out than BChest alone. For
        ' example, a width of 20 and a BChest of 9 give -10.75.
        BArmDepth.X = -(gdBodyWidth - (BChest + 0.0625 * 4))
        StrappedBackNecklines(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 2 * 0.0625 : UarmMid.Y = ShoulderPt.Y - 3 * 0.25

        ArmscyeTop.X = UarmMid.X - 4 * 0.0625 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 4 * 0.0625

        AddLineBP(gdpBArmscyeInt, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth : dpP0.Y = gdpBArmscyeInt.Y
        AddLineBP(gdpBArmscyeInt, dpP0)

        ' Center-back edge: a straight line from the bust point to the left waist end with a 0.25
        ' notch at the waist, and an arc from ArmscyeTop through a point 0.1 right of and 0.25
        ' above BUDartPoint.
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25 : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        ' The same arc is drawn again on the side-back layer, so each panel holds its own copy of
        ' the shared seam. The side-back line runs to the right waist end.
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)


        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If

        AddLineBP(BArmDepth, BSideWaist)
        ' Grainline 3 left of the underarm, running from its height to FrontFinLength + 3.
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = FrontFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'hemline.
        If giGarmentType <> gtJumpsuit Then
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If

        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, lyUSBack)

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' The side back is moved first and its X is kept in gdSideBackXOffset. The center back
        ' then goes 3 further left at Y 0; for example, an offset X of -30 puts it at -33, which
        ' is stored in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3 : dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
