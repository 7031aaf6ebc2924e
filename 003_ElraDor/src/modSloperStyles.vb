' Drafts the basic sloper pieces: bodice front and back, sleeve, skirt and pants. It computes 2D
' points from the udtMeas, udtShell, udtSetting and udtStyle records and draws them as lines and
' arcs on the active CAD layer. Most routines read and write the module-level points and lengths
' below, so call order matters. GetSloperArmDrop measures the front and back armholes repeatedly
' until the sleeve test passes, then draws both sheath pieces; SleeveSloper reads the armhole
' lengths and cap increment that loop leaves, so it must run after it. SheathSloperBack,
' SkirtSloperBack and PantsSloperBack are called from their front routines and reuse front results
' such as the front shoulder length, the front sideseam length and the front pant side length.
' Front pieces are drafted with centre front on X = 0, extending toward negative X, and backs are
' drafted from centre back near minus the body width, before each layer is handed to
' SeparatePieces or MoveSelectedPiece.
Option Strict Off
Option Explicit On

Module modSloperStyles
    ''' <summary>
    ''' Set by CalcSloperSheathSideBustDart to the sideseam lengths above and below the side dart.
    ''' </summary>
    Dim SideTopLength, SideBottomLength As Double
    ''' <summary>
    ''' dPantSsLength is written by PantsSloperFront and read by PantsSloperBack, so the back side
    ''' seam matches the front. dSloperFSideseamLength is written by the front armhole routines and
    ''' read by the back ones to place the back underarm point.
    ''' </summary>
    Dim dPantSsLength, dSloperFSideseamLength As Double
    Dim ArmscyeTop, FMidCrotch, BMidCrotch, FMidHip, BMidHip, FMidSideHip, BMidSideHip, FSideHip, BSideHip, CfWaistPt, BSideWaist As modStructures.Point2d
    Dim FWaistLenBefore, BWaistLenBefore As Double  'Sloper calcs to input new Hip and Waist line
    Dim dLowWaistBase, dLowWaistAdjusted As Double  'LowWaist before and after the last drop adjustment
    Dim FUDartPoint As modStructures.Point2d
    Dim SideDartAngle, SideLength As Double
    ''' <summary>
    ''' UarmMid, ArmscyeTop and LArmMid are reused by the front and the back armhole, so after a
    ''' back routine runs they hold back values.
    ''' </summary>
    Dim BArmDepth, NewBShldArm, UarmMid, LArmMid As modStructures.Point2d
    Dim SloperLeftDt, SloperRightDt, SloperBShoulderDtPt, CbDartPt As modStructures.Point2d
    Dim BWaistLen As Double
    Dim BCrotchPt, SideHip As modStructures.Point2d
    Dim CbAtNeck, CfAtNeck As Double
    Dim MidDart2, MidDart3, CenterWaist As modStructures.Point2d
    ''' <summary>
    ''' Front shoulder length captured in SheathSloperFront; SheathSloperBack sets the back shoulder
    ''' line to this length.
    ''' </summary>
    Dim dSloperFShlth As Double
    Dim SloperFShoulderPt As modStructures.Point2d
    ''' <summary>
    ''' FCrotchPt and Ss are overwritten by each GetPantSloperDimensions and FindInt call, and
    ''' Inseam by each FindInt call, so the back pant recomputes them rather than reusing the front
    ''' values.
    ''' </summary>
    Dim FCrotchPt, Ss, Inseam As modStructures.Point2d
    Dim LegLength As Double
    Dim P0, CrotchInt, P1, P2, P3 As modStructures.Point2d

    Dim MidCrotch, MidHip, SideDartCenter, SideDartPt As modStructures.Point2d
    Dim WaistDartPt, WaistDartCenter As modStructures.Point2d
    Dim SideTop, SideBottom As modStructures.Point2d
    Dim WaistRightDart, WaistLeftDart As modStructures.Point2d
    Dim Cb, Fb, Bsw, Neck, BWaist, BShHt As Double
    Dim ShldNeck, SloperBShoulderPt, MidShlth As modStructures.Point2d
    Dim DartLength As Double
    Dim FSideWaist As modStructures.Point2d
    Dim Distance, dAngle As Double
    Dim Int1 As modStructures.Point2d

    Dim FHip, BHip, BChest, ChestDiff As Double
    Dim SloperBNeckPt As modStructures.Point2d
    ''' <summary>
    ''' Scratch endpoints reassigned just before most drawing calls. Some statements reuse a
    ''' coordinate left by the previous one, so the order of assignments matters.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    Dim FShHt, FChest, Ff, FSw, Depth, FWaist As Double
    Dim DartEnd, BustPt, DartPoint, MidPoint, OldPoint As modStructures.Point2d
    Dim FWaistLen As Double
    Dim SideAtArm, MidChest, TopLeg, BotLeg As modStructures.Point2d
    Dim NewDartPt As modStructures.Point2d
    Dim BustAdj As Double

    Dim SloperFNeckPt, BUDartPoint, BLDartPoint, FLDartPoint As modStructures.Point2d
    Dim FArmDepth As modStructures.Point2d
    Dim SloperFShLth As Double
    ''' <summary>
    ''' Reset to 0 in GetSloperArmDrop, raised 0.01 by every CalcSloperDropArmhole call, and read by
    ''' SleeveSloper to size the cap.
    ''' </summary>
    Dim gdSloperCapIncrement As Double
    Dim SloperArmDrop As Double
    Dim CbWaistPt As modStructures.Point2d
    Dim SDart As Double
    Dim FCwd, BCwd As Double
    Dim Sideseam As Double
    Dim CFront, CBack As Double
    Dim Crotch As Double
    Dim FGrain, BGrain As Double
    Dim FHem, BHem, FCrotchExt, BCrotchExt As Double
    Dim MidDart1, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As modStructures.Point2d
    Dim FDart, BDart As Double

    ''' <summary>
    ''' Zeroes the drop and cap increment, then measures the front and back armholes. While
    ''' CalcSloperDropArmhole reports that the bicep will not fit, it lowers the armhole by 0.125
    ''' and measures again. Each test also adds 0.01 to gdSloperCapIncrement, so the cap factor
    ''' shrinks as the armhole drops. The loop is left at the top of a pass when
    ''' udtShell.ArmDropSetting is above 4. The sheath front and back are drawn only after the loop
    ''' ends, using the final udtShell.ArmDrop.
    ''' </summary>
    Friend Sub GetSloperArmDrop()
        SloperArmDrop = 0
        gdSloperCapIncrement = 0

        ' SloperArmDrop was just zeroed, so the first drop is the setting alone. For example, a
        ' setting of 0.25 starts at 0.25 and the first loop pass makes it 0.375.
        udtShell.ArmDrop = SloperArmDrop + udtShell.ArmDropSetting

        BodiceSloperFrontArmhole()
        Dim SloperDropArmHole As Boolean
        CalcSloperDropArmhole(SloperDropArmHole)
        Do While SloperDropArmHole = True
            If udtShell.ArmDropSetting > 4 Then Exit Do
            udtShell.ArmDrop = udtShell.ArmDrop + 0.125
            SloperArmDrop = udtShell.ArmDrop
            ' Rerunning the front armhole calls CalcSloperSheathSideBustDart, which moves
            ' FArmDepth by the new udtShell.ArmDrop. It then runs the back armhole, so both arm
            ' lengths are fresh before the next test.
            BodiceSloperFrontArmhole()
            CalcSloperDropArmhole(SloperDropArmHole)
        Loop
        SheathSloperFront()
        SheathSloperBack()
    End Sub
    ''' <summary>
    ''' Sets the flag True when the cap spread derived from the current armhole lengths, less an
    ''' allowance, is smaller than the bicep. Example: back 9.5 and front 9.0 after ease, with no
    ''' increment, give a height of 4.75 and spreads of 8.227 and 7.644, a total of 15.871. With a
    ''' sleeve hem circumference of 10, the test width is 15.871 - 5.871/5 = 14.697. That fits a 12
    ''' bicep, so the flag is False.
    ''' </summary>
    Friend Sub CalcSloperDropArmhole(ByRef SloperDropArmHole As Boolean)
        'Calculate wether Bicep measurement will fit into sloper armscye circumference - Ease in Bicep.
        Try
            Dim BArmLength As Double
            ' Each armhole length gets 0.15 of ease before the cap is sized.
            Dim FArmLength As Double = gdSloperFArmLength + 0.15

            'Get the sphere total of both Front and Back armholes - arm ease.
            BArmLength = gdSloperBArmLength + 0.15

            'Calculate the front and back armhole height from the top of the cap to the bicep line.
            Dim CapMaxHt As Double
            Dim FcapLen As Double
            Dim BcapLen As Double
            CapMaxHt = 0.5
            ' The increment is subtracted twice, so the factor is 0.5 less twice the increment
            ' carried from earlier calls. For example, an increment of 0.02 gives 0.46.
            CapMaxHt = CapMaxHt - gdSloperCapIncrement
            CapMaxHt = CapMaxHt - gdSloperCapIncrement

            'use the longer of the armholes.
            Dim Cir As Double
            Dim CapHt As Double
            ' When both lengths are equal, neither override below fires and their average sets the
            ' height. Otherwise the longer armhole times the factor is used.
            Cir = (BArmLength + FArmLength) / 2 * CapMaxHt
            If BArmLength > FArmLength Then Cir = BArmLength * CapMaxHt
            If FArmLength > BArmLength Then Cir = FArmLength * CapMaxHt
            ' Each armhole is treated as a hypotenuse over the cap height, and the horizontal leg
            ' is its spread. If the shorter armhole is less than the height, Math.Sqrt gets a
            ' negative number and returns NaN. Every comparison with NaN is false, so the flag
            ' then ends False.
            BcapLen = Math.Sqrt((BArmLength ^ 2) - (Cir ^ 2))
            FcapLen = Math.Sqrt((FArmLength ^ 2) - (Cir ^ 2))
            CapHt = BcapLen + FcapLen

            Dim ArmcirMaxMin As Double
            ' The bound is the sleeve hem circumference when the cap spread is wider than it;
            ' otherwise it is the spread minus 2.
            If CapHt > udtDefault.SleeveHemCir Then
                ' if armhole higher than sleeve hem width
                ArmcirMaxMin = udtDefault.SleeveHemCir
            Else
                ArmcirMaxMin = CapHt - 2
            End If
            Dim ArmHt As Double
            ' The test width moves one fifth of the way from the spread toward the bound. For
            ' example, a spread of 15 and a bound of 13 give 14.6.
            ArmHt = CapHt - (CapHt - ArmcirMaxMin) / 5

            ' Incremented before the comparison, so the value SleeveSloper reads afterwards is
            ' 0.01 above the one this test just used.
            gdSloperCapIncrement = gdSloperCapIncrement + 0.01
            If ArmHt < udtMeas.Bicep Then
                SloperDropArmHole = True
            Else
                SloperDropArmHole = False
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Computes, without drawing, the front shoulder, underarm and armhole points and the front
    ''' armhole and sideseam lengths, then runs the back armhole. GetSloperArmDrop calls it on every
    ''' pass. SheathSloperFront repeats the same armhole construction, adding stretch reduction and
    ''' the drawing calls.
    ''' </summary>
    Friend Sub BodiceSloperFrontArmhole()
        SloperBustCupAdjustment(BustAdj)
        'Calculate the front and back shoulder slopes.
        ' if user did not enter a shoulder HEIGHT, use the measured default 
        'Add any adjustments from settings dia
        FSw = udtMeas.FWidth / 2
        ' Shoulder height is the vertical leg of a right triangle whose hypotenuse is the slope
        ' measure and whose horizontal leg is half the front width. For example, a slope of 17 and
        ' a width of 16 (half 8) give sqrt(289 - 64) = 15, plus the height setting.
        FShHt = Math.Sqrt(udtMeas.FSlope ^ 2 - FSw ^ 2) + udtShell.ShoulderHeight
        Depth = udtMeas.Cb / 2
        '************************ 2006 *******************************
        If gbFBSplit = True Then
            ' To avoid gap at sideseams.
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
            ' With the split on, the back takes a quarter of underbust + 4 + ease, and any chest
            ' excess over that goes to the front only. For example, chest 40 and underbust 34 with
            ' no ease give back 9.5, excess 0.5 and front 10.5. A negative excess is clamped to 0.
            ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
            If ChestDiff < 0 Then ChestDiff = 0
        Else
            ChestDiff = 0
        End If
        ' When gbFBSplit is False, ChestDiff is 0 and the front uses the plain chest quarter.
        FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff
        ' FChest must be set before the dart call, because CalcSloperSheathSideBustDart builds
        ' FArmDepth.X from it when the split is off.
        FChest = FChest + udtShell.SideArmPoint
        '--------------------------------------------------------

        ' Calculate the side dart during the sideseam calculations.
        'For the skirt moves all the dart uptake to the waist dart for a back consequently
        'when we come to measure the back sideseam will be longer. To create the same hip shape.
        CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

        SloperFShoulderPt.X = -FSw
        ' Lifted by twice the bust adjustment, the same lift the dart routine gives SideTop.
        SloperFShoulderPt.Y = FShHt + BustAdj * 2

        'Calculate the top of armhole curve.
        UarmMid.X = SloperFShoulderPt.X + 0.125
        UarmMid.Y = SloperFShoulderPt.Y - 0.75
        ' The armhole is two arcs: from the shoulder through UarmMid (0.125 in, 0.75 down) to
        ' ArmscyeTop, then from ArmscyeTop through LArmMid to the underarm. ArmscyeTop sits
        ' halfway between shoulder and underarm heights, shifted by the chest width and level
        ' settings and lowered by ArmDropSetting.
        ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
        ArmscyeTop.Y = SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2 + udtShell.FChestLevel - udtShell.ArmDropSetting
        ' Above a 45 chest, the lower arc's middle point sits 0.25 inside the underarm at the same
        ' height. Otherwise it sits 0.25 below ArmscyeTop.
        If udtMeas.ChestCir > 45 Then
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If

        ' The arm length is the sum of both arc lengths. CalcSloperDropArmhole and SleeveSloper
        ' read these globals.
        gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
        gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot
        ' Determine front and back sideseam length for the axe rule calanders.

        Select Case udtShell.FDarts
            ' With no front darts, the seam runs straight from underarm to side waist. With darts,
            ' it is the part above the dart plus the part below it, leaving out the dart opening.
            ' The back seam set to this length therefore matches the stitched front.
            Case 0
                dSloperFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                LegLength = LINELENGTH(FArmDepth, SideTop)
                dSloperFSideseamLength = LegLength + LINELENGTH(SideBottom, FSideWaist)
        End Select
        ' Runs last so the back can use the front sideseam length just computed.
        BodiceSloperBackArmhole()
    End Sub
    ''' <summary>
    ''' Mirrors the front armhole for the back, from centre back at -gdSloperBodyWidth, and stores
    ''' the back armhole arc lengths. It sets the layer and colour but draws nothing.
    ''' </summary>
    Friend Sub BodiceSloperBackArmhole()
        gActiveCAD.SetLayer(-1, lySloperBack)
        gActiveCAD.SetColor(-1, colSloper)
        '*************************** 2006 *****************************
        If gbFBSplit = True Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4
        End If
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

        ' Both branches reduce to BChest minus SideArmPoint, the opposite of what the front adds,
        ' so the total chest stays the same. For example, 0.25 moves a quarter from back to front.
        If udtShell.SideArmPoint > 0 Then
            BChest = BChest - udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        End If
        '--------------------------------------------------------
        Depth = udtMeas.Cb / 2
        Bsw = udtMeas.BWidth / 2
        ' Uses the same right-triangle shoulder height as the front, plus twice the bust
        ' adjustment.
        BShHt = Math.Sqrt(udtMeas.BSlope ^ 2 - Bsw ^ 2) + BustAdj * 2 + udtShell.ShoulderHeight
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)
        SloperBShoulderPt.Y = BShHt
        BArmDepth.X = -(gdSloperBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdSloperBodyWidth - BWaist)
        BSideWaist.Y = 0
        ' BHip here is the value CalcSloperSheathSideBustDart set during the front call, a quarter
        ' of hip plus ease.
        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth

        ' The back underarm is re-placed by Locate from the back side waist toward the first
        ' estimate, at the front sideseam length, so both sideseams are the same length.
        Locate(BSideWaist, BArmDepth, dSloperFSideseamLength, BArmDepth)
        'Calculate the top of armhole curve.
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - (SloperBShoulderPt.Y - BArmDepth.Y) / 2 + udtShell.BChestLevel - udtShell.ArmDropSetting
        If udtMeas.ChestCir > 45 Then
            LArmMid.X = BArmDepth.X - 0.25
            LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
        gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

    End Sub
    ''' <summary>
    ''' Draws the front bodice with stretch-reduced widths: centre front, bust line, neckline,
    ''' shoulder, both armhole arcs, the sideseam with or without the side dart, and the hip and
    ''' leg-top sections by garment type. It leaves dSloperFShlth and dSloperFSideseamLength for
    ''' SheathSloperBack.
    ''' </summary>
    Friend Sub SheathSloperFront()
        Try
            gActiveCAD.SetLayer(-1, lySloperFront)
            gActiveCAD.SetColor(-1, colSloper)

            SloperBustCupAdjustment(BustAdj)

            ' A zero finished length falls back to the knee depth. The value is written into
            ' udtShell, so later routines see it too.
            If udtShell.FinLength = 0 Then udtShell.FinLength = udtShell.KneeDepth
            Depth = udtMeas.Cb / 2
            ' For example, a neck circumference of 14 gives ((16 / 2) - 1) / 2 = 3.5 before
            ' stretch reduction.
            Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2
            FSw = udtMeas.FWidth / 2
            ' Unlike the armhole-only routine, the height here is udtMeas.Cb minus 1.25 plus the
            ' point and height settings. For example, 16 gives 14.75 before settings.
            FShHt = udtMeas.Cb - 1.25 + udtShell.FShoulderPoint + udtShell.ShoulderHeight

            Ff = udtMeas.Cb + 1 + udtShell.FNeckPoint
            ' Stretch reduction scales the neck X and both shoulder coordinates, but not the neck
            ' Y.
            SloperFNeckPt.X = -(Neck * udtDefault.StretchReduction)
            SloperFNeckPt.Y = Ff + gdDesignEase / 2
            SloperFShoulderPt.X = -(FSw * udtDefault.StretchReduction)
            SloperFShoulderPt.Y = FShHt * udtDefault.StretchReduction
            ' The neck point is then re-placed by Locate along the neck-to-shoulder line using
            ' udtShell.NeckWidth.
            Locate(SloperFNeckPt, SloperFShoulderPt, udtShell.NeckWidth, SloperFNeckPt)

            SloperFNeckPt.Y = SloperFNeckPt.Y + BustAdj * 2
            SloperFShoulderPt.Y = SloperFShoulderPt.Y + BustAdj * 2

            ' A nonzero setting re-places the shoulder from the neck using the negated length. A
            ' positive setting also lifts the shoulder 0.25 first.
            If udtShell.ShoulderLength = 0 Then
                ' do nothing
            Else
                'Copy ShoulderLine from noninteractive to interactive routine.
                If udtShell.ShoulderLength > 0 Then SloperFShoulderPt.Y = SloperFShoulderPt.Y + 0.25
                Locate(SloperFShoulderPt, SloperFNeckPt, -udtShell.ShoulderLength, SloperFShoulderPt)
            End If

            ' Taken after the shoulder adjustment. SheathSloperBack sets its shoulder line to this
            ' length.
            dSloperFShlth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)
            '************************* 2006 *****************************
            If gbFBSplit = True Then
                BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
                ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
                If ChestDiff < 0 Then ChestDiff = 0
            Else
                ChestDiff = 0
            End If
            ' Here the widths are stretch-reduced, unlike in the armhole-only routine. For
            ' example, chest 40 with ease 2 and a reduction of 0.9 gives 10.5 × 0.9 = 9.45.
            FChest = ((udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff) * udtDefault.StretchReduction
            FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4 * udtDefault.StretchReduction
            FHip = (udtMeas.HipCir + udtShell.HipEase) / 4 * udtDefault.StretchReduction

            FChest = FChest + udtShell.SideArmPoint
            FHip = FHip + udtShell.SideHipPoint
            FSideHip.X = -FHip
            FSideHip.Y = -udtShell.HipDepth
            ' The dart routine sets FSideWaist, then GetSloperFrontSideWaist resets it to
            ' (-FWaist, 0). The drawn waist is therefore the plain quarter waist, while SideTop
            ' and SideBottom keep the dart geometry.
            CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            GetSloperFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Raised after the dart call, so the dart was built from the unraised underarm.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            'Calculate the top of armhole curve.
            UarmMid.X = SloperFShoulderPt.X + 0.125
            UarmMid.Y = SloperFShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtShell.FChestWidth
            ArmscyeTop.Y = SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2 + udtShell.FChestLevel - udtShell.ArmDropSetting
            If udtMeas.ChestCir > 45 Then
                LArmMid.X = FArmDepth.X + 0.25
                LArmMid.Y = FArmDepth.Y
            Else
                LArmMid.X = ArmscyeTop.X
                LArmMid.Y = ArmscyeTop.Y - 0.25
            End If

            '************************** 2006 Draw Sloper as FChest measurement ***************************************
            CfAtNeck = udtMeas.Cf - udtShell.FNeckDepth + BustAdj * 2
            ' Centre front runs up the Y axis from the waist at Y = 0. The next statement draws
            ' the bust line across at underarm height.
            dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = CfAtNeck : AddLineBP(dpP0, dpP1)
            dpP0.X = 0 : dpP0.Y = FArmDepth.Y : AddLineBP(dpP0, FArmDepth)
            ' The neckline arc runs from centre front through a point 0.25 to the side to the neck
            ' point.
            dpP0.X = 0 : dpP0.Y = CfAtNeck : dpP1.X = -0.25 : dpP1.Y = CfAtNeck : AddArcBP(dpP0, dpP1, SloperFNeckPt)
            AddLineBP(SloperFNeckPt, SloperFShoulderPt) : SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)
            AddArcBP(SloperFShoulderPt, UarmMid, ArmscyeTop) : gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth) : gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot
            ' Only 0 and 1 draw a sideseam here. Other FDarts values draw none and keep the
            ' sideseam length from the earlier calculation.
            Select Case udtShell.FDarts
                Case 0
                    AddLineBP(FArmDepth, FSideWaist)
                    dSloperFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case 1
                    AddLineBP(FArmDepth, SideTop)
                    LegLength = LINELENGTH(FArmDepth, SideTop)
                    ' Both dart legs are drawn from SideDartPt, the dart tip, so the dart stops
                    ' short of the bust apex.
                    AddLineBP(SideDartPt, SideTop)
                    AddLineBP(SideDartPt, SideBottom)
                    AddLineBP(SideBottom, FSideWaist)
                    dSloperFSideseamLength = LegLength + LINELENGTH(SideBottom, FSideWaist)
            End Select
            ' Front Sideseam - Draw 2.5" wide ULength shapes. 
            ' Mermaid etc drawn in FrontSkirtSloper procedure.
            Select Case giGarmentType
                ' Shirts and shorts get the hip section only when ULength is 4; every other
                ' garment always gets it. The section is a centre-front drop to hip depth, a curve
                ' from side waist through a point 0.25 above the side hip, and the hip line back
                ' to centre.
                Case eGarmentType.Shirt, eGarmentType.Shorts
                    If udtStyle.ULength = 4 Then
                        dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = FSideHip.Y : AddLineBP(dpP0, dpP1)
                        dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25 : AddArcBP(FSideWaist, dpP1, FSideHip)
                        dpP1.X = 0 : dpP1.Y = FSideHip.Y : AddLineBP(FSideHip, dpP1)
                    End If
                Case Else
                    dpP0.X = 0 : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = FSideHip.Y : AddLineBP(dpP0, dpP1)
                    dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25 : AddArcBP(FSideWaist, dpP1, FSideHip)
                    dpP1.X = 0 : dpP1.Y = FSideHip.Y : AddLineBP(FSideHip, dpP1)
            End Select

            ' Creating sideseam waist shape to square across for the Front and Back Skirt Sloper.
            CfWaistPt.X = 0 : CfWaistPt.Y = 0 : AddLineBP(CfWaistPt, FSideWaist)
            ' Leg tops extend the side straight down from the hip to -FinLength and close with a
            ' hem line back to centre front.
            Select Case giGarmentType
                Case eGarmentType.LegTops
                    dpP1.X = FSideHip.X : dpP1.Y = -udtShell.FinLength : AddLineBP(FSideHip, dpP1)
                    dpP0.X = FSideHip.X : dpP0.Y = -udtShell.FinLength : dpP1.X = 0 : dpP1.Y = -udtShell.FinLength : AddLineBP(dpP0, dpP1)
            End Select
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Draws the back bodice with centre back at X = -gdSloperBodyWidth, taking the shoulder length
    ''' and sideseam length from the front so the seams match. It then passes the back layer to
    ''' SeparatePieces. It must run after SheathSloperFront.
    ''' </summary>
    Friend Sub SheathSloperBack()
        gActiveCAD.SetLayer(-1, lySloperBack)
        gActiveCAD.SetColor(-1, colSloper)
        If udtShell.FinLength = 0 Then udtShell.FinLength = udtShell.KneeDepth
        Cb = udtMeas.Cb
        Fb = Cb + 1 + udtShell.BNeckPoint
        ' Stretch reduction applies to the shoulder and neck widths here, and to the chest, waist
        ' and hip quarters below.
        Bsw = udtMeas.BWidth / 2 * udtDefault.StretchReduction
        Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2 * udtDefault.StretchReduction

        BShHt = Cb - 1.25 + udtShell.BShoulderPoint + udtShell.ShoulderHeight
        Depth = udtMeas.Cb / 2

        '----------------------- FB Split Start ----------------------
        If gbFBSplit = True Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4 * udtDefault.StretchReduction
        Else
            BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 * udtDefault.StretchReduction
        End If
        '----------------------- FB Split End ------------------------

        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4 * udtDefault.StretchReduction
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4 * udtDefault.StretchReduction

        If udtShell.SideArmPoint > 0 Then
            BChest = BChest - udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        End If

        ' Both branches reduce to BHip minus SideHipPoint, balancing the amount SheathSloperFront
        ' adds to FHip.
        If udtShell.SideHipPoint > 0 Then
            BHip = BHip - udtShell.SideHipPoint
        ElseIf udtShell.SideHipPoint < 0 Then
            BHip = BHip + Math.Abs(udtShell.SideHipPoint)
        End If

        'Calculate the Neck and Shoulder Points.
        SloperBNeckPt.X = -(gdSloperBodyWidth - Neck)
        SloperBNeckPt.Y = Fb
        SloperBShoulderPt.X = -(gdSloperBodyWidth - Bsw)
        SloperBShoulderPt.Y = BShHt
        ' The neck is moved first by NeckWidth, then the shoulder is placed from the new neck at
        ' the front shoulder length. Any nonzero ShoulderLength only lifts the back shoulder 0.25
        ' here.
        Locate(SloperBNeckPt, SloperBShoulderPt, udtShell.NeckWidth, SloperBNeckPt)
        Locate(SloperBNeckPt, SloperBShoulderPt, dSloperFShlth, SloperBShoulderPt)
        If udtShell.ShoulderLength = 0 Then
            ' do nothing
        Else
            SloperBShoulderPt.Y = SloperBShoulderPt.Y + 0.25
        End If

        ' Calculate Waist Point.
        GetSloperBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BSideHip.X = -(gdSloperBodyWidth - BHip)
        BSideHip.Y = -udtShell.HipDepth

        CbAtNeck = Cb - udtShell.BNeckDepth
        BArmDepth.X = -(gdSloperBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Same placement as in BodiceSloperBackArmhole: the back sideseam is made the length of
        ' the front one.
        Locate(BSideWaist, BArmDepth, dSloperFSideseamLength, BArmDepth)

        'Calculate the top of armhole curve.
        UarmMid.X = SloperBShoulderPt.X - 0.125
        UarmMid.Y = SloperBShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtShell.BChestWidth
        ArmscyeTop.Y = SloperBShoulderPt.Y - (SloperBShoulderPt.Y - BArmDepth.Y) / 2 + udtShell.BChestLevel - udtShell.ArmDropSetting
        '**************    Draw Back Sloper     ********************************************
        dpP0.X = -gdSloperBodyWidth : dpP0.Y = 0 : dpP1.X = -gdSloperBodyWidth : dpP1.Y = CbAtNeck : AddLineBP(dpP0, dpP1) 'Cb line.
        dpP0.X = -gdBodyWidth : dpP0.Y = BArmDepth.Y : AddLineBP(dpP0, BArmDepth)  'Bust Line.

        ' The back neck is a straight step from centre back, up by BNeckHeight and across by 0.25
        ' plus BNeckWidth, followed by an arc to the neck point.
        dpP0.X = -gdSloperBodyWidth : dpP0.Y = CbAtNeck : dpP1.X = -(gdSloperBodyWidth - 0.25) + udtShell.BNeckWidth : dpP1.Y = CbAtNeck + udtShell.BNeckHeight : AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdSloperBodyWidth - 0.25) + udtShell.BNeckWidth : dpP0.Y = CbAtNeck + udtShell.BNeckHeight : dpP1.X = -(gdSloperBodyWidth - 0.75) + udtShell.BNeckWidth : dpP1.Y = CbAtNeck + udtShell.BNeckHeight : AddArcBP(dpP0, dpP1, SloperBNeckPt)
        AddLineBP(SloperBNeckPt, SloperBShoulderPt)
        AddArcBP(SloperBShoulderPt, UarmMid, ArmscyeTop) : gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
        If udtMeas.ChestCir > 45 Then
            LArmMid.X = BArmDepth.X - 0.25 : LArmMid.Y = BArmDepth.Y
        Else
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        End If
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth) : gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot

        ' Back Sideseam - Draw 2.5" wide ULength shapes. 
        ' Mermaid etc drawn in BackSkirtSloper procedure.
        AddLineBP(BArmDepth, BSideWaist)
        Select Case giGarmentType
            Case eGarmentType.Shirt, eGarmentType.Shorts
                If udtStyle.ULength = 4 Then
                    dpP0.X = -gdSloperBodyWidth : dpP0.Y = 0 : dpP1.X = -gdSloperBodyWidth : dpP1.Y = -udtShell.HipDepth : AddLineBP(dpP0, dpP1)
                    dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25 : AddArcBP(BSideWaist, dpP1, BSideHip)
                    dpP0.X = -(gdSloperBodyWidth - BHip) : dpP0.Y = -udtShell.HipDepth : dpP1.X = -gdSloperBodyWidth : dpP1.Y = -udtShell.HipDepth : AddLineBP(dpP0, dpP1)
                End If
            Case Else
                dpP0.X = -gdSloperBodyWidth : dpP0.Y = 0 : dpP1.X = -gdSloperBodyWidth : dpP1.Y = -udtShell.HipDepth : AddLineBP(dpP0, dpP1)
                dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25 : AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = -gdSloperBodyWidth : dpP1.Y = -udtShell.HipDepth : AddLineBP(BSideHip, dpP1)
        End Select

        'Creating sideseam waist shape to square across for Back Skirt Sloper.
        CbWaistPt.X = -gdSloperBodyWidth : CbWaistPt.Y = 0 : AddLineBP(CbWaistPt, BSideWaist)

        Select Case giGarmentType
            Case eGarmentType.LegTops
                dpP1.X = BSideHip.X : dpP1.Y = -udtShell.FinLength : AddLineBP(BSideHip, dpP1)
                dpP0.X = BSideHip.X : dpP0.Y = -udtShell.FinLength : dpP1.X = -gdSloperBodyWidth : dpP1.Y = -udtShell.FinLength : AddLineBP(dpP0, dpP1)
        End Select

        ' Every branch passes the same offset (gdSloperXOffset, 0), so the back layer is treated
        ' alike for all garment types and styles.
        Select Case giGarmentType
            Case eGarmentType.Shorts
                Select Case udtStyleText.UStyle
                    Case "Overalls", "Coveralls"
                        dpP0.X = gdSloperXOffset : dpP0.Y = 0
                        SeparatePieces(lySloperBack, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset : dpP0.Y = 0
                        SeparatePieces(lySloperBack, dpP0)
                End Select
            Case Else
                dpP0.X = gdSloperXOffset : dpP0.Y = 0
                SeparatePieces(lySloperBack, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Drafts the sleeve from the armhole lengths the arm-drop loop leaves. The cap height is half
    ''' the average armhole length times a cap factor, and each armhole, taken as a hypotenuse over
    ''' that height, gives one bicep half-width. The cap curve and the underarm seams are built on
    ''' that bicep line. Example: back 9.35, front 8.85 and increment 0.01 give factor 0.49, cap
    ''' height 4.459, half-widths 8.218 and 7.645, and a bicep line of 15.863.
    ''' </summary>
    Friend Sub SleeveSloper()
        Try
            Dim LeftArmhole As Double
            Dim RightArmHole As Double
            Dim RightSeamPt As modStructures.Point2d
            Dim LeftSeamPt As modStructures.Point2d
            Dim dArmLength, dSloperBArmLength, dSloperFArmLength, dSleeveCapFitReduction As Double
            Dim SleeveMidLine, TotalArmcir, SleeveCir As Double
            Dim HalfArmholeWidth, SleeveHtLine, SleeveBodyHeight, Direction, SleeveBodyWidth, ArmHalf As Double
            Dim RightUstart As modStructures.Point2d
            Dim RightUpintPt As modStructures.Point2d
            Dim LeftUpintPt1 As modStructures.Point2d
            Dim LeftUpintPt As modStructures.Point2d
            Dim RightUUniquePt As modStructures.Point2d
            Dim RightLUniquePt As modStructures.Point2d
            Dim UpperTopPt As modStructures.Point2d
            Dim LowerTopPt As modStructures.Point2d
            Dim BottomLeft As modStructures.Point2d
            Dim BottomRight As modStructures.Point2d
            Dim TopLeft As modStructures.Point2d
            Dim TopRight As modStructures.Point2d
            gActiveCAD.SetLayer(-1, lySloperSleeve)
            gActiveCAD.SetColor(-1, colSloper)

            'If they enter a value for Length or Hem and then chage their mind then hit 
            'Sloper button then no length or hem value is entered. Because of the visible showModalDialog.
            If udtShell.SleeveLength = 0 Then udtShell.SleeveLength = udtDefault.SleeveWristLen
            If udtShell.SleeveHem = 0 Then udtShell.SleeveHem = udtDefault.SleeveWristHem

            'Get ease reduction where the elbow falls and used to calculate the where the top of the armhole radius hits.
            dSloperBArmLength = gdSloperBArmLength
            dSloperFArmLength = gdSloperFArmLength

            ' using increment calculated in CalcSloperDropArmhole
            dSleeveCapFitReduction = 0.5 - gdSloperCapIncrement
            HalfArmholeWidth = (dSloperBArmLength + dSloperFArmLength) / 2 * dSleeveCapFitReduction
            ' The bicep line is at Y = SleeveLength, the cap top at SleeveLength plus the cap
            ' height, and the hem near Y = 0.
            SleeveHtLine = HalfArmholeWidth + udtShell.SleeveLength

            ' The back half lies at negative X and the front half at positive X, either side of
            ' the cap centre line X = 0.
            RightArmhole = Math.Sqrt((dSloperBArmLength ^ 2) - (HalfArmholeWidth ^ 2))
            LeftArmhole = Math.Sqrt((dSloperFArmLength ^ 2) - (HalfArmholeWidth ^ 2))
            TotalArmcir = RightArmhole + LeftArmhole

            ' With a spread wider than the bicep, the width is the bicep less 0.125; otherwise it
            ' is the spread less 0.25. In the example, a 12 bicep gives 11.875.
            If TotalArmcir > udtMeas.Bicep Then
                SleeveCir = udtMeas.Bicep - 0.125
            Else
                SleeveCir = TotalArmcir - 0.25
            End If

            dArmLength = SleeveCir / 2
            SleeveBodyWidth = SleeveCir / 2
            SleeveBodyHeight = udtShell.SleeveLength
            ' Direction equals the midpoint of the bicep line, (LeftArmhole - RightArmhole) / 2,
            ' which is -0.287 in the example. The hem is centred on it.
            Direction = -(RightArmhole - TotalArmcir / 2)
            SleeveMidLine = SleeveBodyHeight / 2 + 1
            ArmHalf = udtShell.SleeveHem / 2

            ' The cap uses guide lines from points on the bicep line to points Total/8 either side
            ' of the crown. Locate on each line, with the given Distance, yields the points where
            ' the straight middle parts meet the end and crown arcs.
            dpP0.X = -(RightArmhole - RightArmhole / 8) : dpP0.Y = SleeveBodyHeight
            dpP1.X = -(TotalArmcir / 8) : dpP1.Y = SleeveHtLine
            Distance = RightArmhole / 8 : Locate(dpP0, dpP1, Distance, RightUstart)

            RightUpintPt.X = -(RightArmhole - RightArmhole / 2) : RightUpintPt.Y = SleeveBodyHeight
            LeftUpintPt1.X = -(SleeveCir / 4) : LeftUpintPt1.Y = SleeveMidLine
            LeftUpintPt.X = -(TotalArmcir / 8) : LeftUpintPt.Y = SleeveHtLine
            RightUUniquePt.X = -(RightArmhole - RightArmhole / 8) : RightUUniquePt.Y = SleeveBodyHeight
            FindInt(RightUpintPt, LeftUpintPt1, LeftUpintPt, RightUUniquePt, RightLUniquePt) : Locate(RightLUniquePt, RightUpintPt, -0.25, RightLUniquePt)

            dpP0.X = -(TotalArmcir / 8) : dpP0.Y = SleeveHtLine
            dpP1.X = -(RightArmhole - RightArmhole / 8) : dpP1.Y = SleeveBodyHeight
            Distance = TotalArmcir / 8 : Locate(dpP0, dpP1, Distance, UpperTopPt)

            dpP0.X = LeftArmhole / 2 + LeftArmhole / 4 : dpP0.Y = SleeveBodyHeight
            dpP1.X = TotalArmcir / 8 : dpP1.Y = SleeveHtLine
            Distance = LeftArmhole / 4 : Locate(dpP0, dpP1, Distance, LowerTopPt)

            dpP0.X = TotalArmcir / 8 : dpP0.Y = SleeveHtLine
            dpP1.X = LeftArmhole / 2 + LeftArmhole / 4 : dpP1.Y = SleeveBodyHeight
            Distance = TotalArmcir / 8 : Locate(dpP0, dpP1, Distance, LeftUpintPt)

            BottomLeft.X = -RightArmhole : BottomLeft.Y = SleeveBodyHeight
            TopLeft.X = -SleeveBodyWidth : TopLeft.Y = SleeveMidLine
            BottomRight.X = LeftArmhole : BottomRight.Y = SleeveBodyHeight
            TopRight.X = dArmLength : TopRight.Y = SleeveMidLine

            ' Drawn in order: the back end arc up from the bicep corner, a straight run to
            ' UpperTopPt, crown arcs either side of (0, SleeveHtLine), a straight run on the
            ' front, and the front end arc down to the bicep corner.
            dpP1.X = BottomLeft.X + 0.25 : dpP1.Y = BottomLeft.Y : AddArcBP(BottomLeft, dpP1, RightUstart)
            AddLineBP(RightUstart, UpperTopPt)
            dpP0.X = 0 : dpP0.Y = SleeveHtLine : dpP1.X = -0.25 : dpP1.Y = SleeveHtLine : AddArcBP(dpP0, dpP1, UpperTopPt)
            dpP0.X = 0 : dpP0.Y = SleeveHtLine : dpP1.X = 0.25 : dpP1.Y = SleeveHtLine : AddArcBP(dpP0, dpP1, LeftUpintPt)
            AddLineBP(LowerTopPt, LeftUpintPt)
            dpP1.X = BottomRight.X - 0.25 : dpP1.Y = BottomRight.Y : AddArcBP(LowerTopPt, dpP1, BottomRight)

            Direction = -(RightArmhole - TotalArmcir / 2)
            ' Hem corners start ArmHalf either side of the bicep midpoint at Y = 0. Each is then
            ' re-placed from its bicep corner at the sleeve length, and the front corner takes the
            ' back corner's Y so the hem line is level.
            RightSeamPt.X = Direction - ArmHalf : RightSeamPt.Y = 0
            LeftSeamPt.X = Direction + ArmHalf : LeftSeamPt.Y = 0

            Locate(BottomLeft, RightSeamPt, udtShell.SleeveLength, RightSeamPt)
            Locate(BottomRight, LeftSeamPt, udtShell.SleeveLength, LeftSeamPt)
            LeftSeamPt.Y = RightSeamPt.Y
            AddLineBP(BottomLeft, RightSeamPt)
            AddLineBP(BottomRight, LeftSeamPt)
            AddLineBP(RightSeamPt, LeftSeamPt)
            ' The cap top (0, SleeveHtLine) and (0, gdSleeveSloperYOffset) are passed to
            ' MoveSelectedPiece for the sleeve layer.
            dpP0.X = 0 : dpP0.Y = SleeveHtLine : dpP1.X = 0 : dpP1.Y = gdSleeveSloperYOffset
            MoveSelectedPiece(lySloperSleeve, dpP0, dpP1)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the front skirt with centre front on X = 0, the waist at FinLength (less any drops)
    ''' and the hem at Y = 0, then passes the layer to SeparatePieces and draws the back. Skirts use
    ''' GetSkirtSloperDimensions, which may rewrite udtShell.LowWaist; every other garment type uses
    ''' GetDressSkirtSloperDimensions.
    ''' </summary>
    Friend Sub SkirtSloperFront()
        Try
            gActiveCAD.SetLayer(-1, lySloperLowerFront)
            gActiveCAD.SetColor(-1, colSloper)

            Select Case giGarmentType
                Case eGarmentType.Skirt
                    GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                Case Else
                    GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            End Select

            'Draw Front Skirt Sloper
            dpP0.X = 0 : dpP0.Y = 0 : AddLineBP(dpP0, CfWaistPt)
            AddLineBP(CfWaistPt, FSideWaist)
            ' The side curve runs from the waist through a point 0.25 above the side hip, then
            ' straight down to the hem at Y = 0.
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25 : AddArcBP(FSideWaist, dpP1, FSideHip)

            dpP0.X = 0 : dpP0.Y = FSideHip.Y : AddLineBP(dpP0, FSideHip)
            dpP1.X = FSideHip.X : dpP1.Y = 0 : AddLineBP(FSideHip, dpP1)
            dpP0.X = FSideHip.X : dpP0.Y = 0 : dpP1.X = 0 : dpP1.Y = 0 : AddLineBP(dpP0, dpP1)
            Select Case giGarmentType
                Case eGarmentType.Shirt
                    Select Case udtStyle.ULength
                        Case 1, 2, 3
                            ' Shirts of ULength 1 to 3, and skirts, are offset by the setting's
                            ' finished length less the shell's, so 24 and 22 give +2. Other cases
                            ' use the negated centre-front waist height.
                            dpP0.X = 0 : dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                            SeparatePieces(lySloperLowerFront, dpP0)
                        Case Else
                            dpP0.X = 0 : dpP0.Y = -CfWaistPt.Y
                            SeparatePieces(lySloperLowerFront, dpP0)
                    End Select
                Case eGarmentType.Skirt
                    dpP0.X = 0 : dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                    SeparatePieces(lySloperLowerFront, dpP0)
                Case Else
                    dpP0.X = 0 : dpP0.Y = -CfWaistPt.Y
                    SeparatePieces(lySloperLowerFront, dpP0)
            End Select

            ' The back call reruns the dimension routine, so both halves come from the same
            ' udtShell values.
            SkirtSloperBack()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try
    End Sub


    ''' <summary>
    ''' Recomputes the skirt dimensions and draws the back from centre back at CbWaistPt.X, then
    ''' passes the layer to SeparatePieces with gdSloperXOffset added to the same Y offsets the
    ''' front uses.
    ''' </summary>
    Friend Sub SkirtSloperBack()
        gActiveCAD.SetLayer(-1, lySloperLowerBack)
        gActiveCAD.SetColor(-1, colSloper)
        Select Case giGarmentType
            Case eGarmentType.Skirt
                GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                GetDressSkirtSloperDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
        End Select

        ' Centre back runs from the waist point straight down to Y = 0.
        dpP1.X = CbWaistPt.X : dpP1.Y = 0 : AddLineBP(CbWaistPt, dpP1) 'Raise the sloper 0.375"/centre front notch "
        AddLineBP(CbWaistPt, BSideWaist)

        dpP0.X = -gdSloperBodyWidth : dpP0.Y = BSideHip.Y : AddLineBP(dpP0, BSideHip)
        dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y + 0.25 : AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP1.X = BSideHip.X : dpP1.Y = 0 : AddLineBP(BSideHip, dpP1)
        dpP0.X = BSideHip.X : dpP0.Y = 0 : dpP1.X = CbWaistPt.X : dpP1.Y = 0 : AddLineBP(dpP0, dpP1) ' mermaid line

        Select Case giGarmentType
            Case eGarmentType.Shirt
                Select Case udtStyle.ULength
                    Case 1, 2, 3
                        dpP0.X = gdSloperXOffset : dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                        SeparatePieces(lySloperLowerBack, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset : dpP0.Y = -CbWaistPt.Y
                        SeparatePieces(lySloperLowerBack, dpP0)
                End Select
            Case eGarmentType.Skirt
                dpP0.X = gdSloperXOffset : dpP0.Y = udtSetting.FinLength - udtShell.FinLength
                SeparatePieces(lySloperLowerBack, dpP0)
            Case Else
                dpP0.X = gdSloperXOffset : dpP0.Y = -CbWaistPt.Y
                SeparatePieces(lySloperLowerBack, dpP0)
        End Select

    End Sub
    ''' <summary>
    ''' Draws the front pant: waist, side hip curve, crotch curve, outer and inner leg lines to a
    ''' knee line, and a squared hem. It then passes the layer to SeparatePieces by style and calls
    ''' PantsSloperBack. The side hem point comes from intersecting a horizontal through the inseam
    ''' hem with the side line, and the resulting side length is stored in dPantSsLength for the
    ''' back.
    ''' </summary>
    Friend Sub PantsSloperFront()
        Try
            gActiveCAD.SetLayer(-1, lySloperLowerFront)
            gActiveCAD.SetColor(-1, colSloper)

            ' Zero finished length or hem circumference falls back to the settings and is written
            ' into udtShell.
            If udtShell.PantsFinLength = 0 Then udtShell.PantsFinLength = udtSetting.PantsFinLength
            If udtShell.PantsHemCir = 0 Then udtShell.PantsHemCir = udtSetting.PantHemCir
            GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            'Determine location of the P2 in the calculation of the Ss placement.
            dpP0.X = FCrotchExt - 0.75 : dpP0.Y = FCrotchPt.Y - FCrotchExt
            dpP1.X = FSideHip.X + FGrain + FHem / 2 : dpP1.Y = 0
            Locate(dpP0, dpP1, udtShell.PantsFinLength - FCrotchExt, Inseam)
            ' P2 lies 20 to the left at the same Y, so Inseam–P2 is a horizontal guide. FindInt
            ' with the side line P0–P1 puts Ss at the inseam's height.
            P2.X = Inseam.X - 20 : P2.Y = Inseam.Y
            'New Sectioinal Calculation following Mode.pdf
            'must get Inseam Point, P2 denotes any point horizontal to the Inseam Point. 
            P0.X = FSideHip.X : P0.Y = FSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop            'P1 denotes a Point on the inner crease line at the hem. 
            P1.X = FSideHip.X + FGrain - FHem / 2 : P1.Y = 0
            FindInt(Inseam, P2, P0, P1, Ss)
            'Waistline calculations have moved the P1 point past the BCrotchExt point.
            'Move the Ss and Inseam point into the crotch line to square the Ss and Inseam lines thereby
            'creating a square hem. 
            Inseam.X = FSideHip.X + FGrain + FHem / 2 - udtShell.PantHemMove
            Ss.X = FSideHip.X + FGrain - FHem / 2 - udtShell.PantHemMove
            FGrain = FGrain - udtShell.PantHemMove

            ' The back places its side hem at this same distance, so both side seams are the same
            ' length.
            dPantSsLength = LINELENGTH(P0, Ss)
            Dim Knee As Double = FSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop

            AddLineBP(CfWaistPt, FSideWaist)
            FMidSideHip.X = FSideHip.X : FMidSideHip.Y = FSideHip.Y + 0.25

            ' WaistFit 3 gives a straight side from waist to hip; any other value curves through a
            ' point 0.25 above the side hip.
            Select Case udtShell.WaistFit
                Case 3 : AddLineBP(FSideWaist, FSideHip)
                Case Else : AddArcBP(FSideWaist, FMidSideHip, FSideHip)
            End Select

            dpP0.X = FMidHip.X : dpP0.Y = FSideHip.Y : AddLineBP(dpP0, FSideHip)
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y - (1 + udtShell.LowHipDepth) : AddLineBP(FSideHip, dpP1)

            'Rotate the waistline and hipline up so that
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

            'This bends the hembottom line. Draws it 0.25" deeper at it start. Whats the point.
            'the waistline has already been re adjusted to compensate for this.
            AddLineBP(CfWaistPt, FMidHip)
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)
            ' The knee X values use FGrain after the PantHemMove adjustment, so the knee line
            ' shifts with the hem. The outer leg runs from 1 + LowHipDepth below the hip to the
            ' knee, widened by KneeWidth, then down to Ss.
            dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth : dpP1.Y = Knee
            AddLineBP(dpP0, dpP1)  'to knee 
            dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth : dpP0.Y = Knee
            AddLineBP(dpP0, Ss)
            dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth : dpP1.Y = Knee + 0.25
            dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth : dpP2.Y = Knee
            ' The inner leg is an arc from the crotch point through a point 0.25 above the inner
            ' knee to the knee, then a line down to Inseam. The knee and hem lines close the leg.
            AddArcBP(FCrotchPt, dpP1, dpP2) ' To connect the crotch line. 
            dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth : dpP0.Y = Knee
            AddLineBP(dpP0, Inseam)
            dpP0.X = FSideHip.X + FGrain + FHem / 2 + udtShell.KneeWidth : dpP0.Y = Knee
            dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtShell.KneeWidth : dpP1.Y = Knee
            AddLineBP(dpP0, dpP1) ' To connect the crotch line.
            AddLineBP(Inseam, Ss)

            ' Shorts are passed to SeparatePieces. For Pants, "Classic" and any unlisted style are
            ' left as drawn, and the other listed styles get a Y offset built from the finished
            ' length, crotch depth, crotch ease and twice the waistband width.
            Select Case giGarmentType
                Case eGarmentType.Shorts : dpP0.X = 0 : dpP0.Y = gdSloperYOffset : SeparatePieces(lySloperLowerFront, dpP0)
                Case eGarmentType.Pants
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                        Case "Leggings"
                            dpP0.X = 0 : dpP0.Y = -(udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase + udtSetting.WaistbandWidth * 2)
                            SeparatePieces(lySloperLowerFront, dpP0)
                        Case "Sweat Pants", "Work Out"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase + udtSetting.WaistbandWidth * 2
                            dpP0.X = 0 : dpP0.Y = -(CFront - SideLength)
                            SeparatePieces(lySloperLowerFront, dpP0)
                        Case "Tap Shorts"
                            SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase + udtSetting.WaistbandWidth * 2
                            dpP0.X = 0 : dpP0.Y = -(SideLength - gdSloperYOffset)
                            SeparatePieces(lySloperLowerFront, dpP0)
                    End Select
            End Select
            ' Called after dPantSsLength is set, since the back side hem depends on it.
            PantsSloperBack()
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the back pant as a mirror of the front toward negative X, with the grain line BGrain
    ''' to the left of the side hip. Here the side hem Ss is found first, at the front side length,
    ''' and the inseam hem is where a horizontal through Ss meets the line from the back crotch
    ''' point to the inner hem.
    ''' </summary>
    Friend Sub PantsSloperBack()
        gActiveCAD.SetLayer(-1, lySloperLowerBack)
        gActiveCAD.SetColor(-1, colSloper)
        Dim BKnee As Double

        ' Rerunning the dimensions restores BGrain and the points before this piece's PantHemMove
        ' changes. It also overwrites the front's adjusted FGrain.
        GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        BMidSideHip.X = BSideHip.X : BMidSideHip.Y = BSideHip.Y + 0.25

        dpP0.X = BSideHip.X : dpP0.Y = BSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
        dpP1.X = BSideHip.X - BGrain + BHem / 2 : dpP1.Y = 0
        Locate(dpP0, dpP1, dPantSsLength, Ss)
        ' P2 lies 20 to the right at the same Y, giving the horizontal guide for the inseam
        ' intersection.
        P2.X = Ss.X + 20 : P2.Y = Ss.Y

        P0.X = -(gdBodyWidth + BCrotchExt) : P0.Y = BCrotchPt.Y
        P1.X = BSideHip.X - BGrain - BHem / 2 : P1.Y = 0
        FindInt(Ss, P2, P0, P1, Inseam)

        ' Squared as on the front, but shifted right by PantHemMove, the mirror of the front's
        ' left shift.
        Inseam.X = BSideHip.X - BGrain - BHem / 2 + udtShell.PantHemMove
        Ss.X = BSideHip.X - BGrain + BHem / 2 + udtShell.PantHemMove
        BGrain = BGrain - udtShell.PantHemMove

        BKnee = BSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop
        ' Written into udtShell after this piece's hip points were placed, so it affects later
        ' routines only.
        If udtShell.HipDepth <= 4 Then udtShell.HipDepth = 5

        AddLineBP(CbWaistPt, BSideWaist)
        ' WildCut forces a straight side from waist to hip regardless of WaistFit.
        If udtShell.WildCut = True Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            Select Case udtShell.WaistFit
                Case 3 : AddLineBP(BSideWaist, BSideHip)
                Case Else : AddArcBP(BSideWaist, BMidSideHip, BSideHip)
            End Select
        End If

        dpP0.X = BMidHip.X : dpP0.Y = BSideHip.Y : AddLineBP(dpP0, BSideHip)
        dpP1.X = BSideHip.X : dpP1.Y = BSideHip.Y - (1 + udtShell.LowHipDepth) : AddLineBP(BSideHip, dpP1)

        dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)
        dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth : dpP1.Y = BKnee
        AddLineBP(dpP0, dpP1)

        dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth : dpP0.Y = BKnee
        AddLineBP(dpP0, Ss)
        dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth : dpP0.Y = BKnee
        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth : dpP1.Y = BKnee + 0.25
        AddArcBP(dpP0, dpP1, BCrotchPt)
        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth : dpP1.Y = BKnee
        AddLineBP(Inseam, dpP1)

        dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtShell.KneeWidth : dpP0.Y = BKnee
        dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtShell.KneeWidth : dpP1.Y = BKnee
        AddLineBP(dpP0, dpP1)

        'New square
        AddLineBP(Ss, Inseam)
        ' Crotch curve from the reshaped mid-hip through BMidCrotch to the back crotch point, then
        ' centre back up to the waist.
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)

        ' Shorts get both the X and Y sloper offsets. Listed Pants styles use the same Y offsets
        ' as the front, Case Else uses (gdSloperXOffset, 0), and other garment types are left as
        ' drawn.
        Select Case giGarmentType
            Case eGarmentType.Shorts : dpP0.X = gdSloperXOffset : dpP0.Y = gdSloperYOffset : SeparatePieces(lySloperLowerBack, dpP0)
            Case eGarmentType.Pants
                Select Case udtStyleText.LStyle
                    Case "Leggings"
                        dpP0.X = 0 : dpP0.Y = -(udtSetting.PantsFinLength + gdCrotchDepth + udtDefault.CrotchEase + udtSetting.WaistbandWidth * 2)
                        SeparatePieces(lySloperLowerBack, dpP0)
                    Case "Sweat Pants", "Work Out"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2
                        dpP0.X = gdSloperXOffset : dpP0.Y = -(CFront - SideLength)
                        SeparatePieces(lySloperLowerBack, dpP0)
                    Case "Tap Shorts"
                        SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + udtSetting.WaistbandWidth * 2
                        dpP0.X = gdSloperXOffset : dpP0.Y = -(SideLength - gdSloperYOffset)
                        SeparatePieces(lySloperLowerBack, dpP0)
                    Case Else
                        dpP0.X = gdSloperXOffset : dpP0.Y = 0
                        SeparatePieces(lySloperLowerBack, dpP0)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Computes skirt waist and hip points, with the waist at Y = FinLength and the hip HipDepth
    ''' below. It applies WaistFit, SsMove and the drop settings. If the drops change the
    ''' quarter-waist lines, it writes the change back into udtShell.LowWaist. It also sets the
    ''' module fields FHip, BHip, CFront, CBack, Sideseam and the waist lengths, and leaves FDart
    ''' and BDart unchanged.
    ''' </summary>
    Friend Sub GetSkirtSloperDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)
        If udtShell.FinLength = 0 Then udtShell.FinLength = udtShell.KneeDepth
        ' The restore fires only when an earlier call adjusted the waist and LowWaist still holds
        ' that adjusted value. On the first call dLowWaistAdjusted is 0, and a LowWaist changed
        ' elsewhere since is kept.
        If dLowWaistAdjusted <> 0 And udtShell.LowWaist = dLowWaistAdjusted Then udtShell.LowWaist = dLowWaistBase
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir

        Sideseam = udtShell.FinLength
        FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        '%%%%%%%%%%%%%%% Set Waist to Check waisline does not accidently move %%%%%%%%%%%%%%%%%
        Select Case udtShell.WaistFit
            ' For example, a quarter waist of 7 and a hip of 10 give 8.5 for fit 2 and 10 for fit
            ' 3.
            Case 2
                FWaist = FWaist + (FHip - FWaist) / 2
                BWaist = BWaist + (BHip - BWaist) / 2
            Case 3
                FWaist = FHip
                BWaist = BHip
            Case Else
                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        End Select

        'Move Waist and Hip sideseam points same amount. Increases waist uptake into side darts.
        If udtShell.SsMove = 0 Then
            ' do nothing
        ElseIf udtShell.SsMove > 0 Then
            ' Both nonzero branches add SsMove to the front and take it from the back, keeping the
            ' total. For example, 0.5 turns 8.5/8.5 into 9/8, and -0.5 into 8/9.
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist - udtShell.SsMove
        ElseIf udtShell.SsMove < 0 Then
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist + Math.Abs(udtShell.SsMove)
        End If

        If udtShell.SsMove = 0 Then
            ' do nothing
        ElseIf udtShell.SsMove > 0 Then
            ' The hip shifts by the same amount as the waist, so the side seam moves parallel.
            FHip = FHip + udtShell.SsMove
            BHip = BHip - udtShell.SsMove
        ElseIf udtShell.SsMove < 0 Then
            FHip = FHip + udtShell.SsMove
            BHip = BHip + Math.Abs(udtShell.SsMove)
        End If

        CFront = udtShell.FinLength
        CBack = udtShell.FinLength

        Sideseam = udtShell.FinLength

        ' A zero dart position defaults to 3 and is written into udtShell. FCwd and BCwd are the
        ' centre-to-dart distances.
        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3
        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        'Check line measurements before adjustments to avoid rediculous measurements.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Only positive centre drops apply here and lower the point straight down. The pant
        ' routine accepts any nonzero drop.
        If udtShell.CfDrop > 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtShell.CfDrop
        End If
        If udtShell.CbDrop > 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtShell.CbDrop
        End If
        ' Both side waists are moved by Locate toward their side hips by SsDrop.
        If udtShell.SsDrop > 0 Then
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        'make sure a legal waist amount is selected Front and Back Waist can't overlap 
        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

        ' Exact Double comparison: any drop that moves a point changes a length and triggers the
        ' rewrite.
        If FWaistLen = FWaistLenBefore And BWaistLen = BWaistLenBefore Then
            ' do nothing, there is no difference between expected and actual measurments.
        Else
            ' The change in the two quarter-waist lines is doubled to a full circumference and
            ' written into udtShell.LowWaist. Each later call starts again from the value before
            ' the last adjustment, so both skirt halves use the same waist. Example: front 10 to
            ' 10.1 and back 10 to 10.05 adds 0.3.
            dLowWaistBase = udtShell.LowWaist
            udtShell.LowWaist = udtShell.LowWaist + (FWaistLen + BWaistLen - (FWaistLenBefore + BWaistLenBefore)) * 2
            dLowWaistAdjusted = udtShell.LowWaist
        End If

    End Sub
    ''' <summary>
    ''' Places skirt waist and hip points at the plain quarter measurements, with a level waist at
    ''' FinLength; WaistFit, SsMove and drops are not applied. It then corrects the incoming FDart
    ''' and BDart so that the waist arc from the first dart to the side, plus the centre-to-dart
    ''' distance, less all darts, equals the quarter waist.
    ''' </summary>
    Friend Sub GetDressSkirtSloperDimensions(ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FDart As Double, ByRef BDart As Double)

        Sideseam = udtShell.FinLength
        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3
        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        Sideseam = udtShell.FinLength

        CfWaistPt.X = 0
        CfWaistPt.Y = udtShell.FinLength
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtShell.FinLength
        FSideWaist.X = -FWaist
        FSideWaist.Y = udtShell.FinLength
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = udtShell.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        dpP0.X = -FCwd : dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25) : dpP1.Y = CfWaistPt.Y
        ' Fmert2 starts as the length of the arc from the first dart position, through a point
        ' 0.25 further out, to the side waist.
        Dim Fmert2 As Double = LENGTHOFARC(dpP0, dpP1, FSideWaist)

        ' The centre-to-dart distance is added and every dart's width is removed. Front dart
        ' counts other than 2 or 3 are treated as one dart.
        If udtShell.NumFWaistDarts = 3 Then
            Fmert2 = Fmert2 + FCwd - FDart * 3
        ElseIf udtShell.NumFWaistDarts = 2 Then
            Fmert2 = Fmert2 + FCwd - FDart * 2
        Else : Fmert2 = Fmert2 + FCwd - FDart
        End If

        Fmert2 = Math.Round(Fmert2, 3)

        ' The shortfall or excess against FWaist is spread evenly over the darts. Example: arc
        ' 5.2, position 3, two darts of 1 and FWaist 7 give Fmert2 6.2, so each dart becomes 1 +
        ' (6.2 - 7) / 2 = 0.6.
        If udtShell.NumFWaistDarts = 3 Then
            FDart = FDart + (Fmert2 - FWaist) / 3
        ElseIf udtShell.NumFWaistDarts = 2 Then
            FDart = FDart + (Fmert2 - FWaist) / 2
        Else : FDart = FDart + (Fmert2 - FWaist)
        End If

        dpP0.X = -(gdBodyWidth - BCwd) : dpP0.Y = CbWaistPt.Y
        dpP1.X = -(gdBodyWidth - (BCwd + 0.25)) : dpP1.Y = CbWaistPt.Y
        Dim Bmert2 As Double = LENGTHOFARC(dpP0, dpP1, BSideWaist)

        ' On the back, counts other than 1 or 2 are treated as three darts.
        If udtShell.NumBWaistDarts = 1 Then
            Bmert2 = Bmert2 + BCwd - BDart
        ElseIf udtShell.NumBWaistDarts = 2 Then
            Bmert2 = Bmert2 + BCwd - BDart * 2
        Else : Bmert2 = Bmert2 + BCwd - BDart * 3
        End If

        Bmert2 = Math.Round(Bmert2, 3)
        If udtShell.NumBWaistDarts = 1 Then
            BDart = BDart + (Bmert2 - BWaist)
        ElseIf udtShell.NumBWaistDarts = 2 Then
            BDart = BDart + (Bmert2 - BWaist) / 2
        Else
            BDart = BDart + (Bmert2 - BWaist) / 3
        End If

    End Sub
    ''' <summary>
    ''' Splits the hip-to-waist excess among the front, back and side darts. Each waist dart is 33%
    ''' of twice the hip-minus-waist length on its side, divided by that side's dart count; the side
    ''' dart is 34% of the half-circumference difference, halved. Example: hip 40 and waist 29 with
    ''' ease give a difference of 5.5 and SDart 0.935, and front lengths 10 and 7.25 with two darts
    ''' give FDart 0.9075.
    ''' </summary>
    Friend Sub CalcDressSkirtSloperDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim sngDifference As Double
        sngDifference = (udtMeas.HipCir + udtShell.HipEase) / 2 - (udtMeas.WaistCir + udtShell.WaistEase) / 2

        'Determine Measurement of skirt without Dart uptake and add to that skirt the maximum dart uptake possible.
        Dim WaistLen As Double
        Dim BackWaistLen As Double
        GetWaist(WaistLen, BackWaistLen)
        Dim HipLen As Double
        Dim BackHipLen As Double
        GetHip(HipLen, BackHipLen)

        FDart = (HipLen - WaistLen) * 2 * 0.33 / udtShell.NumFWaistDarts : BDart = (BackHipLen - BackWaistLen) * 2 * 0.33 / udtShell.NumBWaistDarts
        SDart = sngDifference * 0.34 / 2
    End Sub
    ''' <summary>
    ''' Computes pant waist, hip and crotch points, crotch extensions, grain offsets and hem widths;
    ''' both pant draw routines call it. Shorts take their widths from the bodice sloper helpers.
    ''' Other garments use LowWaist, adjusted by WaistFit and SsMove.
    ''' </summary>
    Friend Sub GetPantSloperDimensions(ByRef CfWaistPt As modStructures.Point2d, ByRef CbWaistPt As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef FCrotchPt As modStructures.Point2d, ByRef BCrotchPt As modStructures.Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim WHDiff As Double
        Dim ExcessCirc As Double
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir
        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        Select Case giGarmentType
            Case eGarmentType.Shorts
                SloperBustCupAdjustment(BustAdj)
                GetSloperHip(FHip, BHip)
                GetSloperWaist(FWaist, BWaist)
                FCwd = udtMeas.BustPoint
                BCwd = udtSetting.BTorsoDartPosition
                Sideseam = gdSideseam
                CFront = Sideseam - 0.125
                CBack = Sideseam - 0.25
            Case Else
                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                Select Case udtShell.WaistFit
                    Case 2
                        FWaist = FWaist + (FHip - FWaist) / 2
                        BWaist = BWaist + (BHip - BWaist) / 2
                    Case 3
                        FWaist = FHip
                        BWaist = BHip
                End Select
                '%%%%%%%%%%%%%%% Set Waist to Check waisline does not accidently move %%%%%%%%%%%%%%%%%
                'Move Waist and Hip sideseam points same amount. Increases waist uptake into side darts.
                If udtShell.SsMove > 0 Then
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist - udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist + Math.Abs(udtShell.SsMove)
                End If
                If udtShell.SsMove > 0 Then
                    FHip = FHip + udtShell.SsMove
                    BHip = BHip - udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FHip = FHip + udtShell.SsMove
                    BHip = BHip + Math.Abs(udtShell.SsMove)
                End If
                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront
        End Select

        ' Both crotch extensions are proportions of the hip quarter plus a setting; the back takes
        ' off 0.75.
        FCrotchExt = FHip * gdFCrotch + udtShell.FCrotchExt
        BCrotchExt = (BHip * gdBCrotch - 0.75) + udtShell.BCrotchExt
        WHDiff = FHip + BHip + (FCrotchExt + BCrotchExt)
        ExcessCirc = WHDiff - (gdThighCir + 2.5)
        ' If hips plus extensions fall short of thigh + 2.5, each extension gets half the
        ' shortfall. For example, 10 + 10 + 1.5 + 2.5 = 24 against a thigh of 24 is 2.5 short, so
        ' each grows by 1.25 and the total becomes 26.5.
        If WHDiff < gdThighCir + 2.5 Then
            FCrotchExt = FCrotchExt + Math.Abs(ExcessCirc / 2)
            BCrotchExt = BCrotchExt + Math.Abs(ExcessCirc / 2)
        End If

        ' The grain line lies midway between the side hip and the crotch point. Front: FSideHip.X
        ' + FGrain = (FCrotchExt - FHip) / 2. The back formula reduces to (BHip + BCrotchExt) / 2,
        ' giving the same midpoint on the back.
        FGrain = (FHip + FCrotchExt) / 2
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
        FCwd = FHip - FGrain : BCwd = BHip - BGrain
        ' For example, a hem circumference of 16 gives a front of 7.75 and a back of 8.25. SsMove
        ' then shifts half its value from back to front.
        FHem = udtShell.PantsHemCir / 2 - 0.25 : BHem = udtShell.PantsHemCir / 2 + 0.25

        If udtShell.SsMove > 0 Then
            FHem = FHem + udtShell.SsMove / 2 : BHem = BHem - udtShell.SsMove / 2
        ElseIf udtShell.SsMove < 0 Then
            FHem = FHem + udtShell.SsMove / 2 : BHem = BHem + Math.Abs(udtShell.SsMove / 2)
        End If

        Select Case giGarmentType
            Case eGarmentType.Shorts
                CfWaistPt.X = 0 : CfWaistPt.Y = gdSideseam
                CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = gdSideseam
                ' For shorts, the side waist X is the stretch-reduced quarter waist from
                ' GetSloperWaist, and Y is set to gdSideseam.
                GetSloperFrontSideWaist(FChest, FWaist, FHip, FSideWaist) : FSideWaist.Y = gdSideseam
                GetSloperBackSideWaist(BChest, BWaist, BHip, BSideWaist) : BSideWaist.Y = gdSideseam
                Crotch = gdCrotchDepth + udtShell.CrotchEase
                FCrotchPt.X = FCrotchExt : FCrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt) : BCrotchPt.Y = BSideWaist.Y - Crotch
                ' Shorts keep the mid hip halfway down the hip depth and skip the reshaping below.
                FMidHip.X = 0 : FMidHip.Y = gdSideseam - udtShell.HipDepth / 2
                BMidHip.X = -gdBodyWidth : BMidHip.Y = gdSideseam - udtShell.HipDepth / 2
            Case Else
                CfWaistPt.X = 0 : CfWaistPt.Y = CFront
                CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = CBack
                FSideWaist.X = -FWaist : FSideWaist.Y = Sideseam
                BSideWaist.X = -(gdBodyWidth - BWaist) : BSideWaist.Y = Sideseam
                Crotch = gdCrotchDepth + udtShell.CrotchEase
                FCrotchPt.X = FCrotchExt : FCrotchPt.Y = FSideWaist.Y - Crotch
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt) : BCrotchPt.Y = BSideWaist.Y - Crotch
                FMidHip.X = 0 : FMidHip.Y = FSideWaist.Y - udtShell.HipDepth
                BMidHip.X = CbWaistPt.X : BMidHip.Y = BSideWaist.Y - udtShell.HipDepth
        End Select

        FSideHip.X = -FHip : FSideHip.Y = FSideWaist.Y - udtShell.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip) : BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        'Check line measurements before adjustments to avoid rediculous measurements.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Any nonzero drop applies here, including negative values. Centre drops move along the
        ' line toward the mid hip rather than straight down.
        If udtShell.CfDrop <> 0 Then Locate(CfWaistPt, FMidHip, udtShell.CfDrop, CfWaistPt)
        If udtShell.CbDrop <> 0 Then Locate(CbWaistPt, BMidHip, udtShell.CbDrop, CbWaistPt)
        If udtShell.SsDrop <> 0 Then
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        Select Case giGarmentType
            Case eGarmentType.Shorts
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
            Case Else
                ' The mid hip is re-placed from the side hip at the full hip width, and the crotch
                ' curve's middle point is found by Locate with -0.25 along the mid-hip to waist
                ' line.
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)

                Locate(BSideHip, BMidHip, BHip, BMidHip)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

                'Reshape hips, create a flat diamond effect so skirt can fit under crotch
                FMidHip.X = FMidHip.X + udtShell.FCrotchWidth
                FMidHip.Y = FMidHip.Y + udtShell.FCrotchHeight
                BMidHip.X = BMidHip.X + udtShell.BCrotchWidth
                BMidHip.Y = BMidHip.Y + udtShell.BCrotchHeight
                FMidCrotch.X = FMidCrotch.X + udtShell.FCrotchWidth
                FMidCrotch.Y = FMidCrotch.Y + udtShell.FCrotchHeight
                BMidCrotch.X = BMidCrotch.X + udtShell.BCrotchWidth
                BMidCrotch.Y = BMidCrotch.Y + udtShell.BCrotchHeight
        End Select

    End Sub

    ''' <summary>
    ''' Builds the front side bust dart. It finds where a horizontal through the bust point meets
    ''' the sideseam, then rotates that leg about the bust point by half the waist dart angle to get
    ''' the lower leg. It applies the bust cup, override and short-seam corrections, evens the legs,
    ''' and sets the dart centre and tip. Finally it moves the underarm by udtShell.ArmDrop. It also
    ''' rewrites the module FChest (split only), FHip, BWaist, BHip and Depth, which later routines
    ''' read.
    ''' </summary>
    Friend Sub CalcSloperSheathSideBustDart(ByRef DartPoint As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FArmDepth As modStructures.Point2d, ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d)
        SloperBustCupAdjustment(BustAdj)

        '*********************************** 2006 *******************************************************
        If gbFBSplit = True Then
            BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
            ChestDiff = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
            If ChestDiff < 0 Then ChestDiff = 0
            FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 + ChestDiff
            'ADDED 2006
            FChest = FChest + udtShell.SideArmPoint
        End If
        FHip = FHip + udtShell.SideHipPoint
        '-----------------------------------------------------------------------
        Dim Wangle As Double
        Dim SW As Double
        '--------------  Move Original Dart Measurement into Left Dart---------------
        SW = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        Depth = udtMeas.Cb / 2
        FArmDepth.X = -FChest : FArmDepth.Y = Depth
        FSideWaist.X = -SW : FSideWaist.Y = 0
        DartPoint.X = -udtShell.BustApex
        DartPoint.Y = udtMeas.Cb + 1 - udtShell.ShldBust + BustAdj
        ' This assignment replaces the Y just set, so the apex is udtMeas.Cf + 2.75 less
        ' BustDepth, plus BustAdj. For example, 15 and 10 with no adjustment give 7.75.
        DartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj

        Dim angle2 As Double
        Dim SideArmPoint As modStructures.Point2d
        ' Used only to turn a dart override amount into an angle.
        SideArmPoint.X = SloperFShoulderPt.X + 0.375 - udtSetting.FChestWidth
        SideArmPoint.Y = SloperFShoulderPt.Y - (SloperFShoulderPt.Y - FArmDepth.Y) / 2 + udtShell.FChestLevel
        ' Half of the waist dart angle is rotated into the side dart.
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, Wangle) : Wangle = Wangle / 2
        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y
        ' dpP1 is 1 to the left of the apex, so SideTop is where a horizontal through the apex
        ' crosses the underarm-to-waist sideseam.
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        ' The lower leg, the waist dart's left leg and the side waist are all passed to LinePt
        ' with the same half angle, so the waist uptake moves to the side.
        LinePt(DartPoint, SideTop, DartLength, Wangle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, Wangle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, Wangle, FSideWaist)

        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(DartPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)
        ' At this point FSideWaist.Y holds the rotated side waist's height. FSideWaist is then
        ' reset to (-SW, 0).
        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        GetSloperFrontSideWaist(FChest, SW, FHip, FSideWaist)
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y + BustAdj * 2
        ' The raised underarm is rotated by the dart angle to P0, and SideBottom becomes the
        ' crossing of the lower dart leg with the line from P0 to the side waist. The lower seam
        ' thus lies on the rotated sideseam.
        LegLength = LINELENGTH(dpP0, DartPoint) : LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

        ' Fitted waists take the side waist straight down from the lower dart leg.
        If udtShell.WaistFit = 3 Then FSideWaist.X = SideBottom.X

        'Dart overide line
        If udtShell.DartOverride = 0 Then
            ' do nothing
        Else
            ' The override is doubled and converted to an angle by INCHtoRAD about the apex toward
            ' SideArmPoint. The upper leg turns by the negative of that angle, and the underarm
            ' turns the same way at the end.
            angle2 = INCHtoRAD(DartPoint, SideArmPoint, udtShell.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop) : LinePt(DartPoint, SideTop, LegLength, -angle2, SideTop)
        End If

        ' The upper leg is set to the lower leg's length so the two dart legs sew together.
        LegLength = LINELENGTH(DartPoint, SideBottom) : Locate(DartPoint, SideTop, LegLength, SideTop)
        SideTopLength = LINELENGTH(FArmDepth, SideTop) : SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        ' If less than 2.5 remains below the dart, both legs turn by a quarter of the dart angle
        ' in the negative direction. For example, a 0.2 dart angle turns each leg by 0.05.
        If SideBottomLength < 2.5 Then
            Dim ang As Double
            ang = CalcAngle(DartPoint, SideTop, SideBottom) : LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -(ang / 4), SideTop) : LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -(ang / 4), SideBottom)
        End If
        ' The centre line starts at the midpoint of the leg ends. SideInt comes from LinePt at π
        ' minus the angle at SideBottom, and FindInt of apex–midpoint with SideBottom–SideInt
        ' gives SideDartCenter. The tip lies udtShell.UFDartLength from the apex toward it.
        LocateMid(SideTop, SideBottom, SideDartCenter)
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
        LegLength = LINELENGTH(DartPoint, SideBottom)
        Dim SideInt As modStructures.Point2d
        LinePt(SideBottom, DartPoint, LegLength, 3.14159265358979 - dAngle, SideInt)
        FindInt(DartPoint, SideDartCenter, SideBottom, SideInt, SideDartCenter)
        Locate(DartPoint, SideDartCenter, udtShell.UFDartLength, SideDartPt)
        ' This is where the drop raised in GetSloperArmDrop reaches the armhole: the underarm
        ' moves toward SideTop by udtShell.ArmDrop.
        Locate(FArmDepth, SideTop, udtShell.ArmDrop, FArmDepth)
        'Recalculate the Armdepth Point due to the dart overide.
        If udtShell.DartOverride = 0 Then
            ' do nothing
        Else
            LegLength = LINELENGTH(DartPoint, FArmDepth)
            LinePt(DartPoint, FArmDepth, LegLength, -angle2, FArmDepth)
        End If
    End Sub
    ''' <summary>
    ''' Stretch-reduced quarter waist. Both SideWaistPoint branches reduce to front + p/2 and back -
    ''' p/2. For example, 7 each with 0.5 gives 7.25 and 6.75.
    ''' </summary>
    Friend Sub GetSloperWaist(ByRef FWaist As Double, ByRef BWaist As Double)
        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4 * udtDefault.StretchReduction
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4 * udtDefault.StretchReduction
        If udtShell.SideWaistPoint > 0 Then
            FWaist = FWaist + udtShell.SideWaistPoint / 2
            BWaist = BWaist - udtShell.SideWaistPoint / 2
        ElseIf udtShell.SideWaistPoint < 0 Then
            FWaist = FWaist + udtShell.SideWaistPoint / 2
            BWaist = BWaist + Math.Abs(udtShell.SideWaistPoint / 2)
        End If
    End Sub
    ''' <summary>
    ''' Sets the module FChest and BChest as well as the returned hips, all stretch-reduced. For
    ''' WaistFit 3, chest and hip are made equal using whichever front quarter is larger. Otherwise,
    ''' the front/back split moves any chest excess over the bra-back quarter to the front. Side arm
    ''' and hip points then shift width between front and back, keeping each total.
    ''' </summary>
    Friend Sub GetSloperHip(ByRef FHip As Double, ByRef BHip As Double)
        FChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 * udtDefault.StretchReduction
        BChest = (udtMeas.ChestCir + udtShell.ChestEase) / 4 * udtDefault.StretchReduction
        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4 * udtDefault.StretchReduction
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4 * udtDefault.StretchReduction

        If udtShell.WaistFit = 3 Then ' if the waistfit is fitted then cheat and make the chest and hip measuremnts the same when calculating sloper
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        Else
            ' add the FB chest ease onto a width that is not FB splitted, shirt, tshirt etc
            If gbFBSplit = True Then
                BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4 ' Bra back is allways 4"
                Dim ChestDifference As Double = (udtMeas.ChestCir + udtShell.ChestEase) / 4 - BChest
                If ChestDifference < 0 Then ChestDifference = 0
                FChest = FChest + ChestDifference
            End If
        End If

        If udtShell.SideArmPoint > 0 Then
            FChest = FChest + udtShell.SideArmPoint
            BChest = BChest - udtShell.SideArmPoint
        ElseIf udtShell.SideArmPoint < 0 Then
            FChest = FChest + udtShell.SideArmPoint
            BChest = BChest + Math.Abs(udtShell.SideArmPoint)
        End If

        If udtShell.SideHipPoint > 0 Then
            FHip = FHip + udtShell.SideHipPoint
            BHip = BHip - udtShell.SideHipPoint
        ElseIf udtShell.SideHipPoint < 0 Then
            FHip = FHip + udtShell.SideHipPoint
            BHip = BHip + Math.Abs(udtShell.SideHipPoint)
        End If
    End Sub
    ''' <summary>
    ''' Returns (-FWaist, 0) for every WaistFit value, since the final statement sets both
    ''' coordinates after the fit selection.
    ''' </summary>
    Friend Sub GetSloperFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As modStructures.Point2d)
        Select Case udtShell.WaistFit
            Case 1 : FSideWaist.X = -FWaist
            Case 2 : FSideWaist.X = -(FHip - 0.75)
            Case 3 : FSideWaist.X = -FChest
        End Select
        FSideWaist.X = -FWaist : FSideWaist.Y = 0
    End Sub
    ''' <summary>
    ''' Returns (-(gdBodyWidth - BWaist), 0) for every WaistFit value, as set by the final
    ''' statement.
    ''' </summary>
    Friend Sub GetSloperBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As modStructures.Point2d)
        Select Case udtShell.WaistFit
            Case 1 : BSideWaist.X = -(gdBodyWidth - BWaist)
            Case 2 : BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            Case 3 : BSideWaist.X = -(gdBodyWidth - BChest)
        End Select
        BSideWaist.X = -(gdBodyWidth - BWaist) : BSideWaist.Y = 0
    End Sub
    ''' <summary>
    ''' Copies the bust cup setting. Values above 0.375 are halved when udtStyle.FDarts is 0, so 0.5
    ''' becomes 0.25 while 0.375 stays. Callers lift heights by twice this amount.
    ''' </summary>
    Private Sub SloperBustCupAdjustment(ByRef BustAdj As Double)
        BustAdj = udtSetting.BustCupAdj
        If BustAdj > 0.375 Then
            If udtStyle.FDarts = 0 Then BustAdj = BustAdj / 2
        End If
    End Sub
    ''' <summary>
    ''' Subtracts from chest circumference a step that grows by one per cup letter, from 3 for AA to
    ''' 20 for Q. For example, chest 38 with cup C gives 32. A size not listed matches no case and
    ''' returns 0.
    ''' </summary>
    Friend Function GetShellUnderbustMeasurement() As Double
        '    Convert cup sizes to under bust measurement.

        Dim BustMeas As Double

        Select Case udtShell.BraCupSize

            Case "AA" : BustMeas = udtMeas.ChestCir - 3
            Case "A" : BustMeas = udtMeas.ChestCir - 4
            Case "B" : BustMeas = udtMeas.ChestCir - 5
            Case "C" : BustMeas = udtMeas.ChestCir - 6
            Case "D" : BustMeas = udtMeas.ChestCir - 7
            Case "E" : BustMeas = udtMeas.ChestCir - 8
            Case "F" : BustMeas = udtMeas.ChestCir - 9
            Case "G" : BustMeas = udtMeas.ChestCir - 10
            Case "H" : BustMeas = udtMeas.ChestCir - 11
            Case "I" : BustMeas = udtMeas.ChestCir - 12
            Case "J" : BustMeas = udtMeas.ChestCir - 13
            Case "K" : BustMeas = udtMeas.ChestCir - 14
            Case "L" : BustMeas = udtMeas.ChestCir - 15
            Case "M" : BustMeas = udtMeas.ChestCir - 16
            Case "N" : BustMeas = udtMeas.ChestCir - 17
            Case "O" : BustMeas = udtMeas.ChestCir - 18
            Case "P" : BustMeas = udtMeas.ChestCir - 19
            Case "Q" : BustMeas = udtMeas.ChestCir - 20
        End Select
        Return BustMeas

    End Function

End Module
