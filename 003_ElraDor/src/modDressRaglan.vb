' Draws the front and back pieces of a raglan-sleeved dress pattern on the active CAD drawing from
' the measurements and style settings held in shared globals. DressRaglanFront gathers lengths and
' measurements, builds the side seam with or without a side bust dart, and draws the two raglan
' armhole arcs. It then calls DressRaglanBack before it labels the front. The back reuses the
' front's side seam length and stores its side waist point and X offset in globals for back
' alineation.
Imports System.Math
Imports System.Reflection.MethodBase

Module modDressRaglan
    ''' <summary>
    ''' These fields are shared by both subs. DressRaglanBack runs the measurement getters again
    ''' into the same fields, and the front sets dpP0 afresh after that call.
    ''' </summary>
    Dim BUDartPoint As Point2d, BArmDepth As Point2d, SideHem As Point2d, BSideHem As Point2d
    Dim FMidNeck As Point2d, FMidChest As Point2d, FMidArm As Point2d, FLowerArm As Point2d, FArmDepth As Point2d
    Dim BMidNeck As Point2d, BMidChest As Point2d, BMidArm As Point2d, BLowerArm As Point2d
    Dim SideTopLength As Double, SideBottomLength As Double, BustAdj As Double, DartPt As Point2d
    Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d
    Dim NeckPt As Point2d, ShoulderPt As Point2d, LArmMid As Point2d, UarmMid As Point2d, BSideWaist As Point2d
    Dim SideDartCenter As Point2d, SideDartPt As Point2d, WaistDartPt As Point2d, WaistDartCenter As Point2d
    Dim SideTop As Point2d, SideBottom As Point2d, WaistLeftDart As Point2d, WaistRightDart As Point2d
    Dim TopWristPt As Point2d, BottomWristPt As Point2d, BTopWristPt As Point2d, BBottomWristPt As Point2d, MidSideseam As Point2d
    Dim BHip As Double, BChest As Double, MidChest As Point2d, ShldNeck As Point2d, BShldArm As Point2d
    Dim FNeckSeam As Point2d, BNeckSeam As Point2d, FNeckSeam2 As Point2d, BNeckSeam2 As Point2d
    Dim HemAllowance As Double, FrontFinLength As Double, BackFinLength As Double
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpFirst As Point2d, dpSecond As Point2d
    Dim MidUnderarm As Point2d, MidShlth As Point2d
    Dim FChest As Double, Depth As Double, FHip As Double, Bsw As Double, FWaist As Double, BWaist As Double
    Dim FSideWaist As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P4 As Point2d, Int1 As Point2d
    Dim FUDartPoint As Point2d, FLDartPoint As Point2d
    Dim BShHt As Double

    Friend Sub DressRaglanFront()
        Try

            ' Lengths and measurements are gathered first because the dart, empire and neckline
            ' calls below take them as arguments.
            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint) 'gets dartPt based on dart option selected
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' This runs after CalcEmpireFrontDarts, so the dart calculation sees the lengths from
            ' GetDressWaistLength, and RaglanNecklines sees whatever this call leaves.
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' Twice the bust adjustment is added, so a BustAdj of 0.25 moves the arm depth by 0.5.
            FArmDepth.Y += BustAdj * 2
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y 'store this point for front dart start
            HemAllowance = udtSetting.SeamAll

            ' Locate overwrites the copy stored just above. FArmDepth keeps the bust-adjusted
            ' value, which the no-dart case reads when WaistFit is 3.
            Call Locate(FArmDepth, FSideWaist, 1, gdpFArmDepth)

            Call RaglanNecklines(BustAdj, FrontFinLength, BackFinLength, HemAllowance)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ' A control point 1/8 across and 3/4 below the shoulder point gives the three-point
            ' arc used to measure the armhole.
            dpP1.X = gdpFShldPt.X + (1 / 8)
            dpP1.Y = gdpFShldPt.Y - 3 / 4
            gdFArmLength = LENGTHOFARC(gdpFShldPt, dpP1, gdpFArmDepth)
            ' The mid and lower arm points sit a quarter unit apart along the arc. With an arc
            ' length of 10, the distances passed are 4 and 3.75.
            Call LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
            Call LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)
            ' The chest point starts midway between mid arm and mid neck and is then pushed 3/8 at
            ' a right angle so the upper raglan arc bows. The back uses +gdRAngle, so it bows the
            ' other way.
            Call LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
            Call Locate(gdpFMidChest, gdpFMidArm, (3 / 8), P0)
            Call LinePt(gdpFMidChest, P0, (3 / 8), -gdRAngle, gdpFMidChest)
            Call DrawBustPt(BustAdj)

            Call AddArcBP(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)
            Call AddArcBP(gdpFMidArm, gdpFLowerArm, gdpFArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, gdpFArmDepth)
            ' The front notch is a rectangle and the back notch a circle, so the two pieces can be
            ' told apart.
            Call FilledRectangleMarking(gdpFMidArm)

            ' FDarts 1 draws a trued side dart and FDarts 2 draws plain dart legs. Any other value
            ' draws a straight seam. In both dart cases the side seam length counts only the two
            ' seam segments, not the dart legs.
            Select Case udtStyle.FDarts
                Case 1
                    ' WaistFit 3 lines up the side waist with the bottom of the dart, making the
                    ' lower side seam vertical.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3

                    Call AddLineBP(gdpFArmDepth, SideTop)
                    Call DrawDartLeg(SideDartPt, SideTop)
                    Call DrawDartLeg(SideDartPt, SideBottom)
                    Call AddLineBP(SideBottom, FSideWaist)
                    Call TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
                    SideTopLength = LINELENGTH(gdpFArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case 2
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3

                    Call AddLineBP(gdpFArmDepth, SideTop)
                    Call AddLineBP(SideDartPt, SideTop)
                    Call AddLineBP(SideDartPt, SideBottom)
                    Call AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(gdpFArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case Else

                    ' Without a dart, WaistFit 3 lines up the side waist with the bust-adjusted
                    ' FArmDepth rather than the relocated gdpFArmDepth.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    If udtStyle.FDarts = 11 Then FSideWaist.X = FSideWaist.X - 3
                    Call AddLineBP(gdpFArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(gdpFArmDepth, FSideWaist)
            End Select

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y 'stores sideseam point for back alineation

            Call EmpireFrontWaistline()

            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)

            If udtStyle.ULength = 2 Then Call BeltFront()
            ' The back is drawn here because it reads gdFSideseamLength, which is computed above.
            Call DressRaglanBack()

            dpP0.X = gdpFShldPt.X
            dpP0.Y = gdpFArmDepth.Y - 1
            ' The name is set after the back call, because DressRaglanBack leaves gsPieceName as
            ' "Back".
            gsPieceName = "Front"

            Call DrawStyleText(dpP0, lyUFront) 'Draws Style Name & measurements

        Catch ex As Exception
            ' GetCurrentMethod names DressRaglanFront here. DressRaglanBack has no handler of its
            ' own, so its errors are reported under the front's name.
            Dim strProcName As String = GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub DressRaglanBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        'Manual Body Measurements
        Depth = udtMeas.Cb / 2
        Bsw = udtMeas.BWidth / 2 + gdDesignEase

        ' Pythagoras with gdBSlope as the hypotenuse and half the back width as one leg. For
        ' example, a slope of 10 and a width of 12 give Sqrt(100 - 36) = 8, plus half the ease. If
        ' half the width exceeds the slope, Math.Sqrt returns NaN.
        BShHt = Sqrt((gdBSlope ^ 2) - ((udtMeas.BWidth / 2) ^ 2)) + (gdDesignEase / 2)

        'Manual Body point Locations
        UarmMid.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        UarmMid.Y = BShHt - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = -(gdBodyWidth - (Bsw - 1 / 2)) + udtSetting.BChestWidth
        ' The armscye top sits 60% of the way from shoulder height down to Depth. For example,
        ' BShHt 8 and Depth 5 give 8 - 1.8 = 6.2 before the settings are added.
        ArmscyeTop.Y = BShHt - ((BShHt - Depth) * 0.6) + udtSetting.BChestLevel - udtSetting.Armdrop

        gdpBArmDepth.X = -(gdBodyWidth - BChest)
        gdpBArmDepth.Y = Depth

        'locate Top of back side seam on bottom of ruler
        BSideWaist.Y = -udtSetting.Blousing
        Call Locate(BSideWaist, gdpBArmDepth, BackFinLength, BSideWaist)
        ' The distance is the front's gdFSideseamLength, so the back side seam matches the front
        ' one.
        Call Locate(BSideWaist, gdpBArmDepth, gdFSideseamLength, gdpBArmDepth) 'locates top of back sideseam on top of ruler
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' For back waist style 1, the side waist Y becomes the fin length returned by
        ' GetEmpireFinLength just above.
        If udtStyle.BWaistStyle = 1 Then BSideWaist.Y = BackFinLength
        gdBArmLength = LENGTHOFARC(gdpBShldPt, UarmMid, gdpBArmDepth)
        Call LocatePtArc(gdpBArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm) 'Locates midArm Pt
        Call LocatePtArc(gdpBArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm) 'Locates LowArm Pt
        Call LocateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
        Call Locate(gdpBMidChest, gdpBMidArm, (3 / 8), P0)
        Call LinePt(gdpBMidChest, P0, (3 / 8), gdRAngle, gdpBMidChest)

        Call AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
        Call AddArcBP(gdpBMidArm, gdpBLowerArm, gdpBArmDepth)
        gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, gdpBArmDepth)
        Call FilledCircleMarking(gdpBMidArm)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = gdpBArmDepth.X
        ' The back adds 3 where the front subtracts 3 in its no-dart case, mirroring the shift on
        ' the other side of the origin.
        If udtStyle.FDarts = 11 Then BSideWaist.X = BSideWaist.X + 3
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y 'stores sideseam point for back alineation
        Call AddLineBP(gdpBArmDepth, BSideWaist)
        Call EmpireBackWaistline()

        'Writes Style Name & Other Information On Back as well
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = gdpBArmDepth.Y - 1
        gsPieceName = "Back"

        Call DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        If udtStyle.ULength = 2 Then Call BeltBack()
        ' The offset moves the back piece away and is also kept in gdBackXOffset for alineation.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X 'stores X offset for back alineation

    End Sub
End Module
