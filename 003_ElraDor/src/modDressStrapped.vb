' Drafts the pieces of a strapped dress on the active CAD drawing: a front with its bust dart in
' the side seam, a front with the dart moved into the armhole, a matching back, and princess-seam
' versions of front and back that split off side pieces. Each routine gets measurements and dart
' points from modDartCalculations and lets modNecklines lay down the neckline and strap. It then
' draws the armscye, side seam, waistline, seams, labels and an optional belt on the piece's
' layer. The module-level points and lengths are scratch storage shared by all routines. Lengths
' measured on a front, above all gdFSideseamLength, are read by the back routines to place the
' back arm depth, so a front routine has to run before its back.
Option Strict Off
Option Explicit On
Imports System.Math
Imports CADEngineCameo
Module modDressStrapped
    ''' <summary>
    ''' Scratch points and lengths shared by every routine; each call reassigns what it uses, but
    ''' nothing clears them, so a field not set in the current call keeps its value from an earlier
    ''' one.
    ''' </summary>
    Dim FLDartPoint, FUDartPoint, BLDartPoint As modStructures.Point2d
    Dim BackFinLength As Double
    Dim BNeckPt, SideHem As modStructures.Point2d
    Dim BSideHem, BArmDepth As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideHip, BUDartPoint, DartPt As modStructures.Point2d
    Dim FArmDepth As modStructures.Point2d
    Dim ArmscyeTop, ArmscyeBottom As modStructures.Point2d
    Dim ShoulderLeft, ShoulderRight As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    Dim ShoulderPt As modStructures.Point2d
    Dim LArmMid, UarmMid As modStructures.Point2d
    ''' <summary>
    ''' Angle between the two side-dart legs seen from the bust point; zero in the plain front so
    ''' nothing is turned, computed in the dart and princess fronts.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter, SideDartPt, WaistDartPt As modStructures.Point2d
    Dim WaistDartCenter As modStructures.Point2d
    Dim SideTop As modStructures.Point2d
    Dim SideBottom As modStructures.Point2d
    Dim WaistLeftDart, WaistRightDart As modStructures.Point2d
    Dim SideAtArm As modStructures.Point2d
    Dim BChest As Double
    Dim BSideWaist As modStructures.Point2d
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As modStructures.Point2d
    Dim LegLength As Double
    Dim Int1, Int2 As modStructures.Point2d
    Dim P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d
    Dim FrontFinLength As Double
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim MidChest As modStructures.Point2d

    Dim SideBottomLength As Double
    Dim SideTopLength As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim ShldNeck As modStructures.Point2d
    Dim BShldArm As modStructures.Point2d
    Dim MidShlth As modStructures.Point2d
    Dim BWDart As Double

    ''' <summary>
    ''' Drafts the front with the bust dart kept in the side seam; the side seam is built according
    ''' to udtStyle.FDarts and its length is stored in gdFSideseamLength for the back.
    ''' </summary>
    Friend Sub StrappedDressFront()
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' Fills FrontFinLength and BackFinLength; the same two fields are passed again to
            ' GetEmpireFinLength once the empire darts are placed.
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)

            'Calculate the needed points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            ' Yields both side-dart legs, the dart point and centre, the front arm depth and the
            ' side waist; every later step builds on these outputs.
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Adds twice the bust-cup adjustment to the arm-depth Y, e.g. BustAdj 0.5 adds 1. This
            ' runs after the side dart is calculated, so the dart points are not shifted with it.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            ' The dart stays at the side seam, so the neckline is not turned.
            SideDartAngle = 0
            Depth = udtMeas.Cb / 2
            modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Takes the blousing amount off the side-waist Y after the empire darts are placed,
            ' e.g. Blousing 0.5 turns Y 10 into 9.5.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' The neck, shoulder and strap-intersection points are read from the gdp globals right
            ' after this call, so the armscye below starts from the points present after the
            ' neckline step.
            modNecklines.StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y : ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' UarmMid sits 0.125 right of and 0.75 below the shoulder point; it serves only as the
            ' through-point for measuring the upper armscye arc.
            UarmMid.X = ShoulderPt.X + 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
            'Armscye and Chest
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop Y lies halfway between shoulder and arm depth plus FChestLevel: shoulder
            ' Y 16 and arm depth Y 8 give 16 - 4 = 12. X is UarmMid.X + 0.25 - FChestWidth, so
            ' shoulder X 5 and width 1 give 4.375.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ' LArmMid, 0.25 below ArmscyeTop, is the through-point that bends the lower armscye
            ' arc.
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            modMarkings.DrawBustPt(BustAdj)
            UarmMid.X = gdpFShldPt.X + 0.125 : UarmMid.Y = gdpFShldPt.Y - 0.75
            ' The upper armhole edge is drawn as a straight line to the strap intersection, while
            ' gdFArmTop is measured along the arc through the shoulder point and UarmMid.
            modFunctionCalls.AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)
            ' A horizontal line StrapWidth long from the strap intersection marks the strap's
            ' width at the armhole.
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            modFunctionCalls.AddLineBP(gdpFArmscyeInt, dpP0)
            modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' Total front armscye length is the upper arc measurement plus the lower arc
            ' measurement.
            gdFArmLength = gdFArmTop + gdFArmBot
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            'Create the dart and side fit or not for Front
            Select Case udtStyle.FDarts
                ' Single dart: legs drawn with DrawDartLeg and the dart end trued. The stored seam
                ' length adds the parts above and below the dart, so the dart intake is not
                ' counted.
                Case 1 'single
                    'Side Top
                    modFunctionCalls.AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    modMarkings.DrawDartLeg(SideDartPt, SideTop)
                    modMarkings.DrawDartLeg(SideDartPt, SideBottom)
                    modDartCalculations.TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
                    ' With WaistFit 3 the side waist takes the lower leg's X, making the seam
                    ' below the dart vertical.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    modFunctionCalls.AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                ' Double style draws the dart legs as plain lines and does not true the dart end;
                ' the seam length rule is the same as for the single dart.
                Case 2 'double
                    'Side Top
                    modFunctionCalls.AddLineBP(FArmDepth, SideTop)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    modFunctionCalls.AddLineBP(SideDartPt, SideTop)
                    modFunctionCalls.AddLineBP(SideDartPt, SideBottom)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    modFunctionCalls.AddLineBP(SideBottom, FSideWaist)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                ' No dart: one straight seam from arm depth to side waist, made vertical by
                ' WaistFit 3, and its whole length is stored.
                Case Else 'no dart side fit
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            'Add the side to the front
            gdpFSideWaist.X = FSideWaist.X : gdpFSideWaist.Y = FSideWaist.Y
            ' gdpFSideWaist is updated just before this call, so the waistline is drawn with the
            ' side waist after blousing and any WaistFit change.
            modEmpireWaistlines.EmpireFrontWaistline()

            ' Seam allowances are added only when SeamAll is positive; zero adds none.
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUFront, colUFront, True)

            'Note piece name
            dpP0.X = FArmDepth.X + 4
            ' The piece label sits 4 right of and 2 below the arm depth.
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            'Add Belts and pockets
            If udtStyle.ULength = 2 Then : modPeplumStyles.BeltFront() : End If
        Catch ex As Exception
            ' An exception stops the draft where it happened and is passed to GeneralError with
            ' this method's name; nothing drawn so far is removed here.
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the front with the side bust dart closed and moved into the armhole: the points below
    ''' the dart are turned about the bust point by the side-dart angle, and ArmscyeTop and
    ''' ArmscyeBottom become the legs of an armhole dart.
    ''' </summary>
    Friend Sub StrappedDressFrontDarts()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)

            'Calculate the needed points
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Angle at FUDartPoint between the two side-dart legs. It is taken before the arm
            ' depth is moved by the bust adjustment and drives every turn below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' Unlike the plain front, the neckline call receives the real dart angle.
            modNecklines.StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            ' The shoulder length is kept globally in gdFShLth.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'Shoulder dart
            LegLength = LINELENGTH(NeckPt, ShoulderPt) : LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            'Armscye and Chest
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' LinePt gets the bust point, a point, that point's distance from the bust point and
            ' SideDartAngle, and writes to its last argument. ArmscyeBottom starts from
            ' ArmscyeTop, so the two differ only by the dart angle. For LArmMid and FArmDepth the
            ' result overwrites the input.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            modMarkings.DrawBustPt(BustAdj)
            UarmMid.X = gdpFShldPt.X + 0.125 : UarmMid.Y = gdpFShldPt.Y - 0.75
            modFunctionCalls.AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            modFunctionCalls.AddLineBP(gdpFArmscyeInt, dpP0)
            ' The lower arc starts at ArmscyeBottom, so gdFArmLength skips the gap between the two
            ' dart legs.
            modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            ' TrueDartEnd gets both legs, the turned arm depth and the bust point and returns
            ' DartPt, which both legs are then drawn to.
            modDartCalculations.TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
            modMarkings.DrawDartLeg(ArmscyeTop, DartPt) : modMarkings.DrawDartLeg(ArmscyeBottom, DartPt)
            ' The side seam is the single straight line from the turned arm depth to the side
            ' waist.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            'Add the side to the front
            gdpFSideWaist.X = FSideWaist.X : gdpFSideWaist.Y = FSideWaist.Y
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            modEmpireWaistlines.EmpireFrontWaistline()

            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUFront, colUFront, True)

            'Note piece name
            dpP0.X = FArmDepth.X + 2
            ' The label goes 2 right of the turned arm depth, at the bust point's height.
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            'Add Belts and pockets
            If udtStyle.ULength = 2 Then : modPeplumStyles.BeltFront() : End If
        Catch ex As Exception
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back piece. Its side seam is laid off to gdFSideseamLength, so a front routine
    ''' must have run first for the seams to match. There is no Try block here, so an error reaches
    ''' the caller.
    ''' </summary>
    Friend Sub StrappedDressBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)

        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        ' HemAllowance is assigned only in this routine; the module field keeps the value for
        ' later calls.
        HemAllowance = udtSetting.SeamAll
        ' Depth, half of Cb, is the starting arm-depth Y and the base for the label height.
        Depth = udtMeas.Cb / 2
        ' Back pieces lie at negative X: arm depth sits at -(gdBodyWidth - BChest), e.g. body
        ' width 20 and back chest 9 give -11.
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth
        modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        'Back
        BSideWaist.Y = -udtSetting.Blousing
        ' BSideWaist's Y was just replaced by minus the blousing. Locate is given that point,
        ' BArmDepth and BackFinLength, and its result overwrites BSideWaist.
        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        ' Arm depth is laid off from the side waist by the front side-seam length, so the back
        ' seam matches the front.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        ' BWaistStyle 1 moves the side waist to Y = BackFinLength after GetEmpireFinLength, which
        ' is why the arm depth is laid off again further down.
        If udtStyle.BWaistStyle = 1 Then BSideWaist.Y = BackFinLength
        gdpBSideWaist.X = BSideWaist.X : gdpBSideWaist.Y = BSideWaist.Y
        modNecklines.StrappedBackNecklines(BackFinLength, HemAllowance, lyUBack, colUBack)
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        ' Repeats the side-seam match from the side waist as it now stands.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        ' Mirror of the front: UarmMid goes 0.125 left of the shoulder and ArmscyeTop adds
        ' BChestWidth, because the back extends toward negative X.
        UarmMid.X = ShoulderPt.X - 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75               'Armscye and Chest
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        modFunctionCalls.AddLineBP(gdpBArmscyeInt, ArmscyeTop) : gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)
        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth : dpP0.Y = gdpBArmscyeInt.Y
        modFunctionCalls.AddLineBP(gdpBArmscyeInt, dpP0)
        ' X returns to the chest-width position; only the Y found by the length matching is kept.
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The through-point 0.25 below ArmscyeTop bends the lower back arc.
        dpP1.X = ArmscyeTop.X : dpP1.Y = ArmscyeTop.Y - 0.25
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth) : gdBArmLength = gdBArmTop + gdBArmBot
        modMarkings.FilledCircleMarking(ArmscyeTop)
        ' WaistFit 3 makes the back side seam vertical; gdpBSideWaist is refreshed before the
        ' waistline is drawn.
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X : gdpBSideWaist.Y = BSideWaist.Y
        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        modEmpireWaistlines.EmpireBackWaistline()
        ' The label goes 3 in from the body width and 2 beyond Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUBack, colUBack, True)
        ' The offset returned by GetSeparatePiecesBackOffset is applied to the back layer, and its
        ' X is kept in gdBackXOffset.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
        If udtStyle.ULength = 2 Then : modPeplumStyles.BeltBack() : End If
    End Sub
    ''' <summary>
    ''' Drafts a princess front. On the front layer the seam runs from ArmscyeTop through the bust
    ''' point to the right empire dart. On the side-front layer it runs from the turned
    ''' ArmscyeBottom, curving near the bust point, to the left dart. The side front is then moved
    ''' off as its own piece.
    ''' </summary>
    Friend Sub StrappedDressArmscyePrincessFront()

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            'Calculate the needed points
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) : Depth = udtMeas.Cb / 2
            modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' The empire dart ends are copied from globals after CalcEmpireFrontDarts.
            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            modNecklines.StrappedFrontNecklines(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y : ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'Neck and Shoulder
            LegLength = LINELENGTH(NeckPt, ShoulderPt) : LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            'Armscye and Chest
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' WaistFit 3 aligns the side waist with the already turned arm depth.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            UarmMid.X = gdpFShldPt.X + 0.125 : UarmMid.Y = gdpFShldPt.Y - 0.75
            modFunctionCalls.AddLineBP(ArmscyeTop, gdpFArmscyeInt)
            gdFArmTop = LENGTHOFARC(gdpFShldPt, UarmMid, ArmscyeTop)
            dpP0.X = gdpFArmscyeInt.X + udtSetting.StrapWidth : dpP0.Y = gdpFArmscyeInt.Y
            modFunctionCalls.AddLineBP(gdpFArmscyeInt, dpP0)
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            ' The armscye top and the right waist dart both meet at the bust point, forming the
            ' front panel's princess seam.
            modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint)
            modFunctionCalls.AddLineBP(WaistRightDart, FUDartPoint)
            ' The notch runs 0.25 to the right of the dart end.
            dpP1.X = WaistRightDart.X + 0.25 : dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1) 'mark dart end
            ' Match marks sit 2 from the bust point along each seam; the side front gets its marks
            ' at the same distance.
            Locate(FUDartPoint, ArmscyeTop, 2, P0) : Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            'Start the side front
            gActiveCAD.SetLayer(-1, lyUSFront)
            ' Everything from here is drawn on the side-front layer.
            gActiveCAD.SetColor(-1, colUSFront)
            modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            ' Straight lines run from ArmscyeBottom and from the left dart to points 2 from the
            ' bust point. An arc through P2, 1.75 along the dart line, then joins them near the
            ' bust point.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25 : dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1) 'mark dart end

            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            ' The stored side-seam length is the single straight line, for the back to match.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            ' The grainline runs 3 right of the arm depth, from its height down to FrontFinLength
            ' + 3.
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            modMarkings.DrawGrainline(dpP0, dpP1)

            'Add the side to the front
            gdpFSideWaist.X = FSideWaist.X : gdpFSideWaist.Y = FSideWaist.Y
            ' The waistline receives both dart ends, the left one bounding the side front and the
            ' right one the front.
            modEmpireWaistlines.EmpirePrincessFrontWaistline(WaistLeftDart, WaistRightDart)

            ' The front label goes 0.5 right of the bust point; the side-front label is placed
            ' near the arm depth on its own layer.
            dpP0.X = FUDartPoint.X + 0.5 : dpP0.Y = FUDartPoint.Y
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            'Note piece name
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, lyUSFront)

            ' Seam allowances are added per layer, each only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUSFront, colUSFront, True)
            ' Only the side front is moved by the front offset; the front piece stays in place.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(lyUSFront, dpP0)
            'Add Belts 
            If udtStyle.ULength = 2 Then : modPeplumStyles.BeltFront() : End If
        Catch ex As Exception
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a princess back. The seam curve from ArmscyeTop to the back dart point is drawn on
    ''' both the back and side-back layers, the lower armhole on the side back only, and both pieces
    ''' are then separated. Like the plain back, it relies on gdFSideseamLength from a front and has
    ''' no Try block.
    ''' </summary>
    Friend Sub StrappedDressArmscyePrincessBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth
        modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' The arm depth is laid off from the side waist by the front seam length before blousing
        ' moves the side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        modNecklines.StrappedBackNecklines(BackFinLength, HemAllowance, lyUBack, colUBack)
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        modFunctionCalls.AddLineBP(gdpBArmscyeInt, ArmscyeTop) : gdBArmTop = LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)
        dpP0.X = gdpBArmscyeInt.X - udtSetting.StrapWidth : dpP0.Y = gdpBArmscyeInt.Y
        modFunctionCalls.AddLineBP(gdpBArmscyeInt, dpP0)
        'Back Side piece
        'Start the side Back
        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 0.25
        ' The back's edge is an arc through a point 0.1 right of and 0.25 beyond the dart point.
        ' The same arc is drawn again after the layer switch so the side back carries its own
        ' copy.
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The lower armhole from ArmscyeTop to the arm depth belongs to the side back only.
        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        'Back of Piece
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X : gdpBSideWaist.Y = BSideWaist.Y
        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        ' The grainline runs 3 left of the arm depth and ends at FrontFinLength + 3, using the
        ' front's length.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)
        modEmpireWaistlines.EmpirePrincessBackWaistline()
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, lyUSBack)
        If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' The side back is moved by the back offset, which is kept in gdSideBackXOffset. The back
        ' then moves 3 further in X with Y 0, e.g. offset -20 gives -20 and -23.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
        If udtStyle.ULength = 2 Then : modPeplumStyles.BeltBack() : End If
    End Sub
End Module
