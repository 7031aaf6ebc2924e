' Draws the front, back and tie pattern pieces of a halter-style sheath on the active CAD drawing,
' using measurements and style settings read through helper routines. One of three front routines,
' chosen by dart style, lays out the neck, a shortened shoulder, the armhole curve, an optional
' side dart, armscye dart or princess seam, the side seam and the skirt. Each front routine then
' ends by calling one of the two back routines, chosen by the back dart style. The front runs
' first because it stores the front side-seam length in gdFSideseamLength, which HalterSheathBack
' uses to place its underarm point. All routines share the module-level point and measurement
' fields, so values persist from one call to the next.
Option Strict Off
Option Explicit On
Imports System.Reflection
Module modSheathHalters
    ' Sheath
    '                            Notches shoulder
    '                      ______________________________
    'Shoulder In---------/          UArmMid               \----------------
    '                   /                                 \
    'Neckline--- -     /                                   \       Sidehem
    '                 /                                    /
    '   Center------/                                    /             /
    '                \     Armscye               Drawn  /     Drawn   /
    '                 \     (top)              Notched /    Notched/
    '   Grainline      \                        if no   /   "Dart"  /
    '                   \                     UArmMid  /           /
    '   ________         \               _____________/           /
    '                     \             /               /         /
    '                      \           /       *BustPt \        /       Waistline
    ' *ShoulderPt          \         /                 \      /
    '   Shoulder------------\_______/__________________ \____/__________________
    '                             L Arm Mid         Side Bust Dart


    ' Sheath Princess Seam
    '                            Notches shoulder
    '                      ______________________________
    'Shoulder In--------/          UArmMid               \----------------
    '                  /                                 \
    'Neckline--- -    /                                   \       Sidehem
    '                /                                    /
    ' Center -------/                                    /             /
    '               | Armscye               Drawn       |    Drawn    |
    '               |  (top)               Notched      \   Notched  |
    ' Grainline     |                       if no        \  "Dart"   |
    '  ____          \                    UArmMid        \           |
    '                 \             ____________________  \          |
    '                  \           /      Waist Princess  \ Side ____|____
    ' *ShoulderPt      \         /         Seam             Bust  /         \ Waistline
    '  Shldr Princess   \_______/                               Dart       \ BottomHem
    '                   L Arm Mid

    Dim BackFinLength As Double
    ''' <summary>
    ''' Module-level working fields shared by every routine below; each routine reloads the
    ''' measurements it needs, but points such as SideDartAngle keep whatever an earlier call left
    ''' in them.
    ''' </summary>
    Dim BArmDepth As Point2d
    Dim BUDartPoint As Point2d
    Dim BExtension As Double
    Dim lReturnVal As Long
    Dim bReturnVal As Boolean = False
    Dim SideHem As Point2d
    Dim BSideHem As Point2d

    Dim ArmscyeTop As Point2d
    Dim DartPt As Point2d
    Dim ArmscyeBottom As Point2d

    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d

    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d

    ''' <summary>
    ''' Only HalterSheathFrontDarts and HalterSheathArmscyePrincessFront assign this, through
    ''' CalcAngle; HalterSheathFront passes the value it already holds to DrawNecklineFront.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d

    Dim WaistDartPt As Point2d
    Dim WaistDartCenter As Point2d

    Dim SideTop As Point2d
    Dim SideBottom As Point2d

    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim SideTopLength As Double
    Dim SideBottomLength As Double

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    Dim FChest As Double
    Dim BChest As Double
    Dim BWDart As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim DartEnd As Point2d
    Dim BustPt As Point2d
    Dim FUDartPoint As Point2d
    Dim MidPoint As Point2d
    Dim LegLength As Double
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d

    Dim FrontFinLength As Double
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim FArmDepth As Point2d
    Dim MidChest As Point2d
    Dim ShldNeck As Point2d
    Dim BShldArm As Point2d
    Dim MidShlth As Point2d
    Dim FLDartPoint As Point2d
    Dim NewShoulder As Point2d
    Dim BWaist As Double
    Dim SideAtArm As Point2d
    Dim BustAdj As Double
    Dim HemAllowance As Double

    ''' <summary>
    ''' Draws a halter front whose side seam carries a bust dart (FDarts 1 or 2) or no dart, then
    ''' waist darts, skirt, seam allowances and label, and finally the back chosen by BDarts; any
    ''' exception goes to GeneralError with this routine's name.
    ''' </summary>
    Friend Sub HalterSheathFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ' These calls supply the fin lengths, dart points, bust adjustment and chest, waist
            ' and hip values that the rest of the routine reads from the module fields.
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Computes the side dart legs, tip and centre, the side waist point and the underarm
            ' point; FArmDepth is then raised by twice the bust adjustment, so a BustAdj of 0.25
            ' lifts it by 0.5.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            ' Depth is half the Cb measurement; here it only sets the height of the label placed
            ' at Depth + 2.
            Depth = udtMeas.Cb / 2
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            ' The global neck and shoulder points are copied coordinate by coordinate into the
            ' module fields used by the geometry below.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' UarmMid sits 0.125 right of and 0.75 below the shoulder point; ArmscyeTop lies
            ' halfway between shoulder and underarm height plus FChestLevel, e.g. shoulder Y 16,
            ' FArmDepth.Y 8 and level 0 give Y 12.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawBustPt(BustAdj)
            ' NewShoulder lies 1.5 from the neck point along the shoulder line, so only that short
            ' stretch next to the neck is drawn as the top of the halter.
            Locate(gdpFNeckPt, gdpFShldPt, 1.5, NewShoulder)
            AddLineBP(gdpFNeckPt, NewShoulder)

            ' Moves the underarm point 0.5 along the side toward the waist and then 0.5 outward in
            ' X, lowering the side end of the halter armhole.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            ' FDarts 1 draws true dart legs and trues the dart end, 2 joins the dart tip to the
            ' leg ends with plain lines, and any other value draws one undarted side seam.
            Select Case udtStyle.FDarts
                Case 1
                    ' dpP1, 0.25 right of and 0.1 above FArmDepth, is the middle point passed to
                    ' the armhole arc that runs from the side up to NewShoulder.
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.1
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
                    DrawDartLeg(SideDartPt, SideTop)
                    DrawDartLeg(SideDartPt, SideBottom)
                    ' The dart end is trued after both legs are drawn and before the side seam
                    ' pieces, which start and end at SideTop and SideBottom.
                    TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
                    AddLineBP(FArmDepth, SideTop)
                    ' With WaistFit 3 the side waist is set straight below the lower dart leg end,
                    ' making the lower side seam vertical.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If
                    AddLineBP(SideBottom, FSideWaist)

                    ' The stored front side seam length sums only the parts above and below the
                    ' dart, leaving out the intake; e.g. 3 above and 5 below gives 8, which the
                    ' plain back matches.
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case 2
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.1
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
                    AddLineBP(FArmDepth, SideTop)
                    AddLineBP(SideDartPt, SideTop)
                    AddLineBP(SideDartPt, SideBottom)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                    End If
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength

                Case Else
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.1
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
                    If udtStyle.WaistFit = 3 Then
                        ' With no side dart, WaistFit 3 aligns the side waist under FArmDepth
                        ' instead.
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            ' Jumpsuits get no sheath skirt and no seam allowances from this routine.
            If giGarmentType <> gtJumpsuit Then DrawSheathFrontSkirt(FSideWaist, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            ' BDarts 1 selects the armscye princess back; every other value selects the plain
            ' back.
            Select Case udtStyle.BDarts
                Case 1
                    HalterSheathArmscyePrincessBack()
                Case Else
                    HalterSheathBack()
            End Select
        Catch ex As Exception
            Dim sProcName = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Variant that measures the side dart angle and feeds it, with each point's distance from
    ''' FUDartPoint, to LinePt for the armhole points, also for shoulder and neck with FDarts 6 or
    ''' 7. FDarts 5 draws an armscye dart; the side seam stays undarted.
    ''' </summary>
    Friend Sub HalterSheathFrontDarts()

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is the angle at FUDartPoint between the two side dart leg ends; it
            ' drives LinePt below and is passed to DrawNecklineFront.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' gdFShLth keeps the full neck-to-shoulder length; ShoulderRight is placed half that
            ' length plus ShoulderDartPos from the neck, e.g. 5 and 0.25 give 2.75.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Each LinePt call gets a point's current distance from FUDartPoint and SideDartAngle;
            ' ArmscyeBottom is derived from ArmscyeTop, which keeps its place, while LArmMid and
            ' FArmDepth are overwritten.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            Select Case udtStyle.FDarts
                ' For FDarts 6 and 7 ArmscyeTop takes ArmscyeBottom's position, and UarmMid and
                ' ShoulderPt are passed through LinePt the same way; NeckPt is too unless
                ' FNeckline is 4.
                Case 6, 7 'Dart...one seam
                    ArmscyeTop.X = ArmscyeBottom.X
                    ArmscyeTop.Y = ArmscyeBottom.Y
                    LegLength = LINELENGTH(FUDartPoint, UarmMid)
                    LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                    LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
                    LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                    If udtStyle.FNeckline <> 4 Then
                        LegLength = LINELENGTH(FUDartPoint, NeckPt)
                        LinePt(FUDartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
                    End If
            End Select

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            DrawBustPt(BustAdj)
            ' NewShoulder here is found from the local NeckPt and ShoulderPt, which the step above
            ' may have moved, rather than from the global points HalterSheathFront uses.
            Locate(NeckPt, ShoulderPt, 1.5, NewShoulder)
            AddLineBP(NeckPt, NewShoulder)
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            Select Case (udtStyle.FDarts)
                ' FindArcInt is given the dart line from FUDartPoint through ArmscyeTop and the
                ' armhole's three arc points and writes into ArmscyeTop and P0; ArmscyeTop then
                ' moves by a distance of -1.0 on its line toward FUDartPoint.
                Case 5
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.15
                    FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, NewShoulder, ArmscyeTop, P0, lReturnVal)
                    Locate(ArmscyeTop, FUDartPoint, -1.0, ArmscyeTop)
                    ' ArmscyeBottom is re-placed on its own line at the same distance from
                    ' FUDartPoint as ArmscyeTop, so both dart legs are equal before TrueDartEnd
                    ' finds DartPt.
                    LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
                    Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)
                    TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, FUDartPoint, DartPt)
                    DrawDartLeg(ArmscyeTop, DartPt)
                    DrawDartLeg(ArmscyeBottom, DartPt)
                    ' The dart splits the armhole into two arcs: NewShoulder to the upper leg,
                    ' bending through a point 0.125 left of and 0.75 below NewShoulder, and
                    ' FArmDepth to the lower leg.
                    dpP1.X = NewShoulder.X - 0.125
                    dpP1.Y = NewShoulder.Y - 0.75
                    AddArcBP(NewShoulder, dpP1, ArmscyeTop)
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.2
                    AddArcBP(FArmDepth, dpP1, ArmscyeBottom)
                Case Else
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.1
                    AddArcBP(FArmDepth, dpP1, NewShoulder)
            End Select

            ' Same WaistFit 3 rule as above, applied to FArmDepth after it was moved.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            If giGarmentType <> gtJumpsuit Then DrawSheathFrontSkirt(FSideWaist, FHip)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)

            ' Here the back is drawn before the front label; the label call names lyUFront itself.
            Select Case udtStyle.BDarts
                Case 1
                    HalterSheathArmscyePrincessBack()
                Case Else
                    HalterSheathBack()
            End Select

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

        Catch ex As Exception
            Dim sProcName = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the plain halter back: centre back, a straight top edge, side seam, optional waist
    ''' darts and skirt, label and seams, then moves the piece apart. It has no Try block and reads
    ''' gdFSideseamLength, so a front routine must run first.
    ''' </summary>
    Friend Sub HalterSheathBack()
        Dim ArmEnd As Point2d
        Dim ExtHeight As Double
        With gActiveCAD
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            ExtHeight = 0
            GetExtensions(ExtHeight, BExtension)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cb / 2
            ' Chest point at Depth + 1, 0.5 in from BChest; hip point at Y 0, 0.75 in from BHip.
            ' With gdBodyWidth 10, BChest 9 and BHip 10 these X values are -1.5 and -0.75.
            dpP0.X = -(gdBodyWidth - (BChest - 0.5))
            dpP0.Y = Depth + 1
            dpP1.X = -(gdBodyWidth - (BHip - 0.75))
            dpP1.Y = 0
            ' BArmDepth is placed gdFSideseamLength from the hip point toward the chest point, so
            ' the back side seam equals the front one.
            Locate(dpP1, dpP0, gdFSideseamLength, BArmDepth)
            ' With back torso darts the side waist stays at the hip-line X; without them it uses
            ' the waist width.
            If udtStyle.NumBTorsoDarts > 0 Then
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            Else
                BSideWaist.X = -(gdBodyWidth - BWaist)
            End If
            BSideWaist.Y = 0

            ' ArmEnd lies on centre back (X = -gdBodyWidth) level with BArmDepth, making the
            ' halter back's top edge horizontal.
            ArmEnd.X = -gdBodyWidth
            ArmEnd.Y = BArmDepth.Y

            .SetLayer(-1, lyUBack)
            .SetColor(-1, colUBack)
            DrawAlternateCenterBack(ArmEnd, BackFinLength, HemAllowance, BExtension, 104, colUBack)
            AddLineBP(BArmDepth, ArmEnd)

            If udtStyle.WaistFit = 3 Then
                BSideWaist.X = BArmDepth.X
            End If
            AddLineBP(BArmDepth, BSideWaist)

            If udtStyle.NumBTorsoDarts > 0 Then
                SheathBackWaistDarts()
            End If

            If giGarmentType <> gtJumpsuit Then DrawSheathBackSkirt(BSideWaist, BHip)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = BArmDepth.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            ' The offset returned here moves the back layer apart, and its X is kept in
            ' gdBackXOffset.
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(lyUBack, dpP0)
            gdBackXOffset = dpP0.X
        End With
    End Sub
    ''' <summary>
    ''' Draws the tie as a long narrow triangle, base 1.5 wide on Y 0 and tip at (0.75, 20), labels
    ''' it and shifts the strap layer 5 to the right; there is no Try block.
    ''' </summary>
    Friend Sub HalterTie()

        gActiveCAD.SetLayer(-1, lyStraps)
        gActiveCAD.SetColor(-1, colStraps)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Last is called right after the base line is added; the handle it leaves in glEHandle0 is
        ' tagged with a copy count of 3 through extended data.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.75
        dpP1.Y = 20
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.75
        dpP0.Y = 20
        dpP1.X = 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Seam allowances depend only on SeamAll here; garment type is not checked.
        If udtSetting.SeamAll > 0 Then AddSeams(lyStraps, colStraps, True)
        dpP0.X = 0.25
        dpP0.Y = 7

        gsPieceName = "Tie"
        DrawText(dpP0, lyStraps)
        dpP0.X = 5
        dpP0.Y = 0
        SeparatePieces(lyStraps, dpP0)
    End Sub
    ''' <summary>
    ''' Splits the halter front into a centre front on lyUFront and a side front on lyUSFront along
    ''' a seam from the armhole through FUDartPoint to the waist, where the dart width separates the
    ''' two seam ends.
    ''' </summary>
    Friend Sub HalterSheathArmscyePrincessFront()

        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' FWDart sets the waist ends of the seam at FUDartPoint.X plus and minus FWDart / 2,
            ' e.g. dart X 4 and width 1 give 4.5 for centre front and 3.5 for side front.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            Locate(NeckPt, ShoulderPt, 1.5, NewShoulder)
            AddLineBP(NeckPt, NewShoulder)
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            ' Same armhole intersection and -1.0 move as the FDarts 5 case; here the seam line
            ' from ArmscyeTop to FUDartPoint belongs to the centre front.
            FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, NewShoulder, ArmscyeTop, P0, lReturnVal)
            Locate(ArmscyeTop, FUDartPoint, -1.0, ArmscyeTop)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)
            AddLineBP(ArmscyeTop, FUDartPoint)
            dpP1.X = NewShoulder.X - 0.125
            dpP1.Y = NewShoulder.Y - 0.75
            AddArcBP(NewShoulder, dpP1, ArmscyeTop)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)


            ' Match marks sit 2.0 from FUDartPoint on both centre front seam lines; the side front
            ' gets marks at the same distance so the pieces line up.
            Locate(FUDartPoint, ArmscyeTop, 2.0, P0)
            Locate(FUDartPoint, WaistRightDart, 2.0, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Entities from here until the seams are added go to the side front layer.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            AddArcBP(FArmDepth, dpP1, ArmscyeBottom)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            AddLineBP(FArmDepth, FSideWaist)

            ' The side front seam does not reach the bust point: a line from ArmscyeBottom to P0,
            ' an arc through P0, P2 (1.75 toward the waist) and P1, then a line from P1 to
            ' WaistLeftDart.
            Locate(FUDartPoint, ArmscyeBottom, 2.0, P0)
            Locate(FUDartPoint, WaistLeftDart, 2.0, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)

            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Measured on the side front only; HalterSheathBack uses it when the plain back is
            ' chosen.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            ' The princess skirt receives FUDartPoint, both waist seam ends and the side waist.
            If giGarmentType <> gtJumpsuit Then DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)
            ' Seam allowances go on both front layers, but only the side front layer is moved by
            ' the front offset; the centre front stays in place.
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
            Select Case (udtStyle.BDarts)
                Case 1
                    HalterSheathArmscyePrincessBack()
                Case Else
                    HalterSheathBack()
            End Select
        Catch ex As Exception
            Dim sProcName = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Splits the halter back into centre back (lyUBack) and side back (lyUSBack) along a straight
    ''' seam from the top edge at BUDartPoint to the waist dart ends. The underarm comes from BChest
    ''' directly, not from the front side seam length.
    ''' </summary>
    Friend Sub HalterSheathArmscyePrincessBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Dim BLDartPoint As Point2d
        Dim BackDart As Point2d
        Dim ExtHeight As Double
        GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
        ExtHeight = 0
        GetExtensions(ExtHeight, BExtension)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb / 2
        ' BArmDepth lies BChest in from centre back, at height Depth (half Cb).
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        If udtStyle.NumBTorsoDarts > 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If

        BSideWaist.Y = 0

        ' The waist ends use only the dart point's X; its Y is then set to the underarm height so
        ' the seam starts on the top edge.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        BUDartPoint.Y = BArmDepth.Y

        BackDart.X = -gdBodyWidth
        BackDart.Y = BArmDepth.Y
        DrawAlternateCenterBack(BackDart, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' The top edge is split at BUDartPoint: the centre back part is drawn now, the side part
        ' after the layer switch.
        AddLineBP(BackDart, BUDartPoint)

        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BArmDepth, BUDartPoint)

        AddLineBP(BUDartPoint, WaistRightDart)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3

        DrawGrainline(dpP0, dpP1)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        AddLineBP(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        If giGarmentType <> gtJumpsuit Then DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, lyUSBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then AddSeams(lyUSBack, colUSBack, True)
        ' The side back moves first and its X is kept in gdSideBackXOffset; the centre back then
        ' moves 3 further left, e.g. -20 becomes -23, stored in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
