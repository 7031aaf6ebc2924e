Module modDressesWrap

    ''' <summary>
    ''' Geometry shared by all routines in this module. These fields keep their values between calls
    ''' and between routines.
    ''' </summary>
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim BArmDepth As Point2d
    Dim BNeckPt As Point2d
    Dim FSideHem As Point2d 'front side waist
    Dim BSideHem As Point2d 'back side waist
    Dim FSideHip As Point2d 'front side hip
    Dim BSideHip As Point2d 'back side hip
    Dim BUDartPoint As Point2d
    Dim FArmDepth As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d

    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d

    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d


    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d    'used for calculating curve-line segments to create a curve
    Dim dpP2 As Point2d        'used for calculating curve-line segments to create a curve
    Dim FChest As Double
    Dim Depth As Double

    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d 'front dart point
    Dim FLDartPoint As Point2d 'front dart point
    Dim BLDartPoint As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim SideBottomLength As Double
    Dim SideTopLength As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim CfHem As Point2d
 
    Dim RFSideWaist As Point2d


    ''' <summary>
    ''' Draws the wrap dress front with a side bust dart on layer 100. It covers the bodice, the
    ''' side seam for each FDarts style, the empire waistline, the wrap neckline to the mirrored
    ''' side waist, the hem line, the seam allowance and the label.
    ''' </summary>
    Friend Sub DressWrapSideDartFront()
        ' [SideDartFront]
        'doesn't adjust sideseam length for blousing
        'adjusts side dart length for side dart length
        'adjusts side dart length for side dart waist
        'THIS ROUTINE DRAWS THE SHEATH FRONT

        Dim dArmholeAngle As Double = 0
        Dim dFrontArmholeLength As Double 'length of front armhole
        Dim FArmholeRatio As Double 'ration of front armhole
        Dim FharmDiff As Double

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' CalcEmpireFrontDarts receives FrontFinLength as set by GetDressWaistLength.
            ' GetEmpireFinLength replaces FrontFinLength afterwards, and the hem line uses that
            ' later value.
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
 
            ' The angle is taken from SideTop and SideBottom as CalcSheathSideBustDart left them,
            ' before FArmDepth is shifted for the bust.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Adjust the Y value of FArmDepth point for bust curve - when blousing there will be no z axis
            FArmDepth.Y += BustAdj * 2

            ' Adjust for skirt blouse  - 1999 at 0.25"
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)


            ' ArmscyeTop below reads FArmDepth.Y after the shift of twice BustAdj, so that shift
            ' must stay ahead of it.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ' The 0.25 raise happens before the shoulder length setting is applied, so Locate
                ' starts from the raised point.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' UarmMid sits 0.125 across and 0.75 off the shoulder point in Y. ArmscyeTop.Y is then
            ' halfway between the shoulder and FArmDepth, plus FChestLevel. For example, shoulder
            ' Y 14 and arm depth Y 6 give 10.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' Adjust the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Adjust the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            ' No dart runs into the armhole here, so both armhole ends coincide.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            Call DrawBustPt(BustAdj)

            ' The dress draws center front from the waist level Y 0 to half the center front
            ' length. The sheath routines start it at half of FrontFinLength.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2
            Call DrawCF(dpP0, dpP1)                                                   'draws cf

            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' Outside case 3 only X is copied. gdpFSideWaist.Y keeps whatever value it already
            ' held.
            gdpFSideWaist.X = FSideWaist.X

            Select Case udtStyle.FDarts
                Case 1
                    AddLineBP(FArmDepth, SideTop)
                    AddLineBP(SideBottom, FSideWaist)
                    ' The side seam length is the sum of the two segments. It leaves out the gap
                    ' at the side dart.
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 2  'point dart
                    AddLineBP(FArmDepth, SideTop)
                    AddLineBP(SideBottom, FSideWaist)
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                Case 3  'sideseam waist dart
                    LegLength = LINELENGTH(FSideWaist, FUDartPoint)
                    ' For the sideseam waist dart, the side waist point is rotated about the bust
                    ' point by minus the side dart angle at its own distance. This closes the side
                    ' bust dart, so the side seam becomes one line from FArmDepth.
                    LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)
                    AddLineBP(FArmDepth, FSideWaist)
                    gdpFSideWaist.X = FSideWaist.X
                    gdpFSideWaist.Y = FSideWaist.Y
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    '
                    ' Adjust the cf waist point and dart point for an angled waist
                    '
                    LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
                    ' The empire left waist dart point is rotated by the same angle, so the dart
                    ' leg stays matched to the moved side waist.
                    LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, gdpEmpireFLDart)
                Case Else
                    AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            ' DRAWS FRONT SHEATH WITH SIDE DART  - UPDATED 2/13/16
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
            ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            Call EmpireFrontWaistline()

            'DRAWS THE FRONT SKIRT   - 3/10/16 

            Dim RFSideWaist As Point2d
            ' Mirrors the side waist across center front, then pulls it back by 1, so the wrap
            ' neckline ends past center front. With FSideWaist.X = -7 the end point is X = 6 at
            ' the side waist height. This local shadows the module field, so other routines do not
            ' see it.
            RFSideWaist.X = (-FSideWaist.X - 1) 'this was an issue with the third curve
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth   '(BNeckWidth / 3) 'was .25
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight '(BNeckWidth / 6)  'was .125
            ' The neckline arc passes through a point just across center front, at half the center
            ' front length plus FNeckHeight. With Cf 14 and no neck settings that point is (1, 7).
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            ' The neck length is stored as a fixed 4. It is not measured from the arc just drawn.
            gdFNeckLength = 4
            ' This local CfHem shadows the module field, so the hem point set here stays inside
            ' this routine.
            Dim CfHem As Point2d
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            dpP0.X = 0
            dpP0.Y = CfHem.Y
            Call AddLineBP(dpP0, CfHem)

            ' When giGarmentType is 5, no seam allowance is added to layer 100.
            If Not giGarmentType = gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)        'was True         'ADDS SEAMALLOWANCE TO FRONT BODICE for sheaths
            End If
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

        Catch ex As Exception
            ' Any exception stops the drawing at that point and is reported under this routine's
            ' name.
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the wrap dress front without bust darts on layer 100. Chest depth is derived from the
    ''' center back length, and the side waist is widened by any torso dart intake.
    ''' </summary>
    Friend Sub DressWrapNoDartsFront()
        'THIS ROUTINE DRAWS THE SHEATH FRONT

        Dim BeltDepth As Double = 0
        Dim dFrontArmholeLength As Double 'length of front armhole
        Dim FArmholeRatio As Double 'ration of front armhole
        Dim FharmDiff As Double
        Dim TotalRecommendedDarts As Double
        Dim FDartWidth As Double = 0

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2
            BeltDepth = Depth + 1 - udtMeas.Cb / 2
            ' Substituting BeltDepth cancels Cf, which leaves Depth = Cb / 2 - 0.625. For example,
            ' Cb 16 gives Depth 7.375 whatever the center front length.
            Depth -= BeltDepth - 0.375 '   was .4375 in the old system
            SideDartAngle = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' FArmDepth lies Armdrop along the line from the chest width at Depth toward the hip
            ' width at FrontFinLength, then shifted 0.5 in Y. FrontFinLength still holds the dress
            ' waist length at this point; GetEmpireFinLength replaces it further down.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5

            '---------------------------------------------------------------------------------------------------------------------
            'DIAGRAM OF THE FRONT SKETH  - Adds a design element        - 2/15/16
            '---------------------------------------------------------------------------------------------------------------------

            'SKETCH NO DARTS ON FRONT SHEATH
            If udtStyle.NumFTorsoDarts > 0 Then
                FDartWidth = GetFrontDartWidth(FWaist, FHip)
            End If
            ' FDartWidth stays 0 unless there are torso darts, since GetFrontDartWidth is only
            ' called in that case.
            If udtStyle.NumFTorsoDarts = 0 Then
                FSideWaist.X = -FWaist
            Else
                ' The side waist carries the intake of every torso dart. For example, FWaist 8, a
                ' dart width of 1 and two darts give X = -10.
                FSideWaist.X = -(FWaist + FDartWidth * udtStyle.NumFTorsoDarts)
            End If
            ' Blousing moves the side waist level. A Blousing of 0.5 puts it at Y = -0.5.
            FSideWaist.Y = -udtSetting.Blousing

            ' Adjust for skirt blouse  - 1999 at 0.25"
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' Adjust the NeckPt for the optional neck depth measurement
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ' Adjust the Shoulder Point for the optional neck depth measurement
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            ' Adjust the shoulder to account for any possible shoulder length modification 11/26/2FShldPt.X
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The stored shoulder length is measured before NeckWidth moves NeckPt.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Locates an estimate of the armscye mid point
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' Adjust the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Adjust the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            Call DrawBustPt(0)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2
            Call DrawCF(dpP0, dpP1)                                                   'draws cf

            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' With WaistFit 3 the side waist sits straight under FArmDepth. This is set after the
            ' armhole and before the side seam is drawn.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FArmDepth, FSideWaist)
            'sideseam
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Call EmpireFrontWaistline()

            'DRAWS THE FRONT ''''''''''''''''''''THIS FIXED THE FRONT CURVE
            'Front Neckline
            RFSideWaist.X = (-FSideWaist.X - 1) 'this was an issue with the third curve
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth   '(BNeckWidth / 3) 'was .25
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight '(BNeckWidth / 6)  'was .125
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            'CfHem is the hemline
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            dpP0.X = 0
            dpP0.Y = CfHem.Y
            Call AddLineBP(dpP0, CfHem)
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)        'was True         'ADDS SEAMALLOWANCE TO FRONT BODICE for sheaths
            End If
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)


        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the wrap dress front with an armhole princess seam. The center front goes on layer 100
    ''' and the side front on layer 102, and layer 102 is then moved away by SeparatePieces.
    ''' </summary>
    Friend Sub DressWrapArmscyePrincessFront()
        '[SheathArmscyePrincessFront]
        'changed for fit on 6/9/2008  CHECK FOR SKIRTFIT WAS CHANGED NOT ALL STYLES 
        'changed 2/13/2006 for fit module
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetDressWaistLength(FrontFinLength, BackFinLength)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            HemAllowance = udtSetting.SeamAll
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Adjust the Y value of FArmDepth point for bust curve - when blousing there will be no z axis
            FArmDepth.Y += BustAdj * 2
            Depth = udtMeas.Cf / 3 * 2

            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' The waist dart legs come from CalcEmpireFrontDarts through gdpEmpireFRDart and
            ' gdpEmpireFLDart, so this copy must follow that call.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' adjust the the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' adjust the the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight sits at half the shoulder length plus ShoulderDartPos from NeckPt. For
            ' example, a shoulder of 5 with ShoulderDartPos 0.25 puts it 2.75 along.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos         'to shift both shoulders in the shoulder dartlegs they must be equal 2/17/13
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeBottom and FArmDepth are each rotated about the bust point by the side dart
            ' angle at their own distance. ArmscyeTop stays put, so the armhole opens between the
            ' two pieces by that angle.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2

            Call DrawCF(dpP0, dpP1)                                                   'draws cf

            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'this change to let the tuck tuck correctly
            Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' Everything up to the layer switch belongs to the center front piece on layer 100.
            AddLineBP(ArmscyeTop, FUDartPoint)
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            Call DrawBustPt(BustAdj)

            'DRAWS THE FRONT ''''''''''''''''''''THIS FIXED THE FRONT CURVE
            'Front Neckline
            RFSideWaist.X = (-FSideWaist.X - 1) 'this was an issue with the third curve
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth   '(BNeckWidth / 3) 'was .25
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight '(BNeckWidth / 6)  'was .125
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            'CfHem is the hemline
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            dpP0.X = 0
            dpP0.Y = CfHem.Y
            Call AddLineBP(dpP0, CfHem)

            ' From here on, geometry goes to layer 102, the side front piece.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            ' P0 and P1 lie 2 from the bust point on each seam leg, and P2 lies 1.75 along the
            ' waist leg. The arc through them rounds the seam near the bust point.
            Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            '[ArmscyeTop]Change/Fix to Add Line
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            Call DrawGrainline(dpP0, dpP1)

            '[SheathArmscyePrincessFront]

            'Modeled after the sheath princess so far, caution.
            If udtStyle.WaistFit = 3 Then
                ' WaistFit 3 puts the side waist straight under the rotated FArmDepth before the
                ' side seam is drawn.
                FSideWaist.X = FArmDepth.X
                gdpFSideWaist.X = FSideWaist.X

            End If
        
            'sideseam
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Call EmpirePrincessFrontWaistline(P1, FUDartPoint)
            ' The labels are placed relative to ShoulderRight and the rotated FArmDepth, so they
            ' move with the pieces.
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            ' Seam allowance is added to both layers before they are separated.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)        'was True        'to add a seamallowance to the bodice did not need to add seam to waist yet. Need to add code for the barb
                AddSeams(lyUSFront, colUSFront, True)        'to add a seamallowance to the bodice did not need to add seam to waist yet. Need to add code for the barb
            End If


            'turn on this function when you have a waist to top the side into
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' dpP0 now holds the offset from GetSeparatePiecesFrontOffset, not the label position.
            Call SeparatePieces(lyUSFront, dpP0)         'to separate the SideBodice from the Principal Bodice Piece

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the wrap sheath front with a side bust dart on layer 100. The skirt is added unless
    ''' giGarmentType is 5, and the hem allowance lines are drawn when SeamAll is set.
    ''' </summary>
    Friend Sub SheathWrapSideDartFront()
        ' [SheathSideDartFront_BAU]
        'doesn't adjust sideseam length for blousing
        'adjusts side dart length for side dart length
        'adjusts side dart length for side dart waist

        Dim dArmholeAngle As Double = 0

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0
            ' In the sheath routines HemAllowance comes from GetSkirtFinLength, not from SeamAll.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Adjust the Y value of FArmDepth point for bust curve - when blousing there will be no z axis
            FArmDepth.Y += BustAdj * 2

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' adjust the the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' adjust the the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            Select Case udtStyle.FDarts
                ' Shoulder dart styles 4 to 7 let CalcUpperFrontDarts set ArmscyeBottom and the
                ' shoulder points. All other styles close the armhole at ArmscyeTop.
                Case 4 To 7     'shoulder darts

                    Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                        ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

                Case Else
                    ArmscyeBottom.X = ArmscyeTop.X
                    ArmscyeBottom.Y = ArmscyeTop.Y

            End Select

            Call DrawBustPt(BustAdj)

            dpP0.X = 0
            ' For the sheath, center front starts at half of FrontFinLength rather than at the
            ' waist.
            dpP0.Y = FrontFinLength / 2   '.Y is old L waistline for grainline
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2
            Call DrawCF(dpP0, dpP1)                                                   'draws cf


            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            Select Case udtStyle.FDarts
                Case 1
                    AddLineBP(FArmDepth, SideTop)
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            AddLineBP(SideBottom, FSideWaist)
                    End Select
                    ' With WaistFit 3 the lower side segment is not drawn. The length still runs
                    ' from SideBottom to the original side waist, because FSideWaist is moved only
                    ' afterwards.
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                    If udtStyle.WaistFit = 3 Then
                        If udtStyle.FDarts = 0 Then
                            FSideWaist.X = FArmDepth.X
                            FSideWaist.Y = FArmDepth.Y
                        Else
                            ' Moving FSideWaist here changes where the neckline ends and where the
                            ' skirt starts.
                            FSideWaist.X = SideBottom.X
                            FSideWaist.Y = SideBottom.Y
                        End If
                    End If
                Case 2 'point dart, no waist dart           'SideToWaistDart     'FOR SHEATH FRONTS WITH SIDE DARTS, NO WAIST DART  12/30/2020
                    AddLineBP(FArmDepth, SideTop)
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            AddLineBP(SideBottom, FSideWaist)
                    End Select
                    SideTopLength = LINELENGTH(FArmDepth, SideTop)
                    SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                    gdFSideseamLength = SideTopLength + SideBottomLength
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = SideBottom.X
                        FSideWaist.Y = SideBottom.Y
                    End If
                Case Else
                    'sideseam
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            AddLineBP(FArmDepth, FSideWaist)
                    End Select
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                    ' With no side dart and WaistFit 3, the side waist moves up to FArmDepth after
                    ' the side seam length is taken.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    End If
            End Select

            ' DRAWS FRONT SHEATH WITH SIDE DART  - UPDATED 2/13/16
            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
            ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)

            'DRAWS THE FRONT ''''''''''''''''''''THIS FIXED THE FRONT CURVE
            'Front Neckline
            Dim RFSideWaist As Point2d
            ' This local shadows the module field, so the mirrored side waist stays inside this
            ' routine.
            RFSideWaist.X = (-FSideWaist.X - 1) 'this was an issue with the third curve
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth   '(BNeckWidth / 3) 'was .25
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight '(BNeckWidth / 6)  'was .125
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            'Front Center
            'HipPt is the hemline
            Dim HipPt As Point2d
            ' The hem X matches the neckline end point, so the front edge runs straight from the
            ' wrap end to the hem.
            HipPt.X = RFSideWaist.X
            HipPt.Y = FrontFinLength
            Call AddLineBP(RFSideWaist, HipPt)
            dpP0.X = 0
            dpP0.Y = HipPt.Y
            Call DrawHemline(dpP0, HipPt)

            If udtSetting.SeamAll > 0 Then
                ' The hem allowance outline runs SeamAll outside the front edge down to
                ' HemAllowance short of the hem, then across to center front.
                dpP0.X = RFSideWaist.X + udtSetting.SeamAll
                dpP0.Y = RFSideWaist.Y
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = HipPt.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = HipPt.Y - HemAllowance
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = HipPt.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If

            ' 3/10/2016 - DRAWS THE SHEATH FRONT
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            
            If Not giGarmentType = gtJumpsuit Then
                ' The skirt starts from FSideWaist as the WaistFit handling above left it.
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If


            If Not giGarmentType = gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)        'was True         'ADDS SEAMALLOWANCE TO FRONT BODICE for sheaths
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the wrap sheath front without bust darts on layer 100. Chest depth is derived from the
    ''' center back length, and the skirt is added unless giGarmentType is 5.
    ''' </summary>
    Friend Sub SheathWrapNoDartsFront()
        'THIS ROUTINE DRAWS THE SHEATH FRONT

        Dim BeltDepth As Double = 0

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            ' GetFrontSideWaist sets FSideWaist, but its Y is forced to the waist level below.
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cf / 3 * 2
            BeltDepth = Depth + 1 - udtMeas.Cb / 2
            ' As in the dress routine, Cf cancels out, so Depth = Cb / 2 - 0.625. For example, Cb
            ' 16 gives 7.375.
            Depth -= BeltDepth - 0.375
            SideDartAngle = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5

            ' The side waist is pinned to Y 0, and the side seam length is taken from that point.
            FSideWaist.Y = 0

            'sideseam
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Adjust the NeckPt for the optional neck depth measurement
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ' Adjust the Shoulder Point for the optional neck depth measurement
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            ' Adjust the shoulder to account for any possible shoulder length modification 11/26/2FShldPt.X
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Locates an estimate of the armscye mid point
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' Adjust the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Adjust the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            Call DrawBustPt(0)

            dpP0.X = 0
            ' As in the other sheath routines, center front starts at half of FrontFinLength.
            dpP0.Y = FrontFinLength / 2
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2
            Call DrawCF(dpP0, dpP1)                                                   'draws cf

            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            AddLineBP(FArmDepth, FSideWaist)

            'DRAWS THE FRONT ''''''''''''''''''''THIS FIXED THE FRONT CURVE
            'Front Neckline
            RFSideWaist.X = (-FSideWaist.X - 1) 'this was an issue with the third curve
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth   '(BNeckWidth / 3) 'was .25
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight '(BNeckWidth / 6)  'was .125
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            'CfHem is the hemline
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            Call AddLineBP(RFSideWaist, CfHem)
            dpP0.X = 0
            dpP0.Y = CfHem.Y
            Call DrawHemline(dpP0, CfHem)

            If udtSetting.SeamAll > 0 Then
                dpP0.X = RFSideWaist.X + udtSetting.SeamAll
                dpP0.Y = RFSideWaist.Y
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If

            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            'DRAWS FRONT SHEATH WITH DART   *****MODIFICATIONS OF SHEATH SKIRTS******************
            If Not giGarmentType = gtJumpsuit Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            If Not giGarmentType = gtJumpsuit And udtSetting.SeamAll > 0 Then
                AddSeams(lyUFront, colUFront, True)        'was True         'ADDS SEAMALLOWANCE TO FRONT BODICE for sheaths
            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)


        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the wrap sheath front with an armhole princess seam. The center front goes on layer
    ''' 100 and the side front on layer 102, the waist dart is centered under the bust point, and
    ''' layer 102 is separated at the end.
    ''' </summary>
    Friend Sub SheathWrapArmscyePrincessFront()
        ' [SheathArmscyePrincessFront]
        'Changed for fit on 6/9/2008 CHECK FOR SKIRTFIT WAS CHANGED NOT ALL STYLES
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)


            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Adjust the Y value of FArmDepth point for bust curve - when blousing there will be no z axis
            FArmDepth.Y += BustAdj * 2

            ' The waist dart is centered under the bust point with width FWDart on the waist line.
            ' For example, bust point X -4 and FWDart 1.5 give legs at -3.25 and -4.75.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            If udtStyle.WaistFit = 3 Then
                ' This is set before the neckline, so RFSideWaist mirrors this side waist X.
                FSideWaist.X = FArmDepth.X
            End If

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' If the shoulder length has been adjusted then make room for future shoulder adjustments
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75

            ' Adjust the  beginning of the armscye based on the optional chest width measurement
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' adjust the the  beginning of the armscye based on the optional chest level adjustment
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            'Point one is half way from the Nk to the SH dart width plus the Shoulder point over
            'Point Two is about 2 inches below
            'Point Two = one shold width over
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos         'to shift both shoulders in the shoulder dartlegs they must be equal 2/17/13
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Rotating these points about the bust point by the side dart angle leaves ArmscyeTop
            ' on the center front piece and ArmscyeBottom on the side front.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            dpP0.X = 0
            dpP0.Y = FrontFinLength / 2
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf / 2
            Call DrawCF(dpP0, dpP1)

            ' move the neck point out for the width adjustment
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            ' Draw in the shoulderlines
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawBustPt(BustAdj)

            'this change to let the tuck tuck correctly
            Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            'MARK THE WaistRightDart
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'DRAWS THE FRONT ''''''''''''''''''''THIS FIXED THE FRONT CURVE
            'Front Neckline
            RFSideWaist.X = (-FSideWaist.X - 1)
            RFSideWaist.Y = FSideWaist.Y
            dpP0.X = 1 + udtSetting.FNeckWidth
            dpP0.Y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            Call AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4

            'CfHem is the hemline DRAWS FRONT SIDE SECTION
            CfHem.X = RFSideWaist.X
            CfHem.Y = FrontFinLength
            Call AddLineBP(RFSideWaist, CfHem)
            dpP0.X = 0
            dpP0.Y = CfHem.Y
            Call DrawHemline(dpP0, CfHem)

            If udtSetting.SeamAll > 0 Then
                dpP0.X = RFSideWaist.X + udtSetting.SeamAll
                dpP0.Y = RFSideWaist.Y
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = RFSideWaist.X + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            'MARK THE WaistLeftDart
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            'sideseam
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The grainline is offset by 1 in X from the side waist and runs from arm depth to 3
            ' past FrontFinLength.
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3

            DrawGrainline(dpP0, dpP1)

            'sideseam
            Select Case udtStyle.WaistFit
                ' Only WaistFit 1 and 2 draw the side seam. gdFSideseamLength above is computed
                ' either way, and WaistFit 3 then moves the side waist up to FArmDepth for the
                ' skirt.
                Case 1, 2
                    AddLineBP(FArmDepth, FSideWaist)
                Case 3
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = FArmDepth.Y
            End Select

            'DRAWS FRONT SHEATH WITH DART   *****MODIFICATIONS OF SHEATH SKIRTS******************
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            If Not giGarmentType = gtJumpsuit Then
                ' The princess skirt takes both waist dart legs, so it must follow their
                ' calculation and the WaistFit handling.
                Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront)

            ' Both pieces skip the seam allowance when giGarmentType is 5.
            If Not giGarmentType = gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUFront, colUFront, True)         'was True
            End If

            If Not giGarmentType = gtJumpsuit And udtSetting.SeamAll > 0 Then
                Call AddSeams(lyUSFront, colUSFront, True)        'was True
            End If

            'turn on this function when you have a waist to top the side into
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' dpP0 now holds the offset from GetSeparatePiecesFrontOffset, not the label position.
            Call SeparatePieces(lyUSFront, dpP0)         'to separate the SideBodice from the Principal Bodice Piece

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try
    End Sub

End Module
