''' <summary>
''' Draws the bodice pieces for yoked sheath styles, and the skirt too unless the garment is a
''' jumpsuit; each routine covers one yoke placement for the front or the back. A front routine
''' gathers measurements through the Get and Calc helpers and derives the neck, shoulder, underarm
''' and armscye points. It hands them to a separate yoke routine, applies any yoke gathers, then
''' draws the lower piece's seams on its CAD layer before adding skirt, label and seam allowances.
''' Front routines leave the shoulder length in gdFShLth and the side seam length in
''' gdFSideseamLength, which every back routine reads, so a front must run before the back routines.
''' All routines share the module-level points and lengths as scratch, so a field a routine does not
''' set keeps whatever the previous routine left in it. Front pieces have center front at X 0 and
''' extend to negative X; back pieces have center back at X -gdBodyWidth and extend toward positive
''' X, which is why offsets and turn angles change sign between the two.
''' </summary>
Module modSheathYoked
    ''' <summary>
    ''' Upper and lower dart points for front and back, filled by GetFrontDartPoint and
    ''' GetBackDartPoint; the upper point is the pivot of the princess seams and the top of the
    ''' waist dart legs.
    ''' </summary>
    Dim FUDartPoint, BUDartPoint, FLDartPoint, BLDartPoint As Point2d
    ''' <summary>
    ''' Back waist dart width from GetBackDartWidth; only the shoulder-princess back reads it.
    ''' </summary>
    Dim BWDart As Double

    ''' <summary>
    ''' Only the shoulder-princess front writes this module-level point; the other routines declare
    ''' a local of the same name that hides it.
    ''' </summary>
    Dim CfNeckPt As Point2d

    ''' <summary>
    ''' Ends of the princess seam on the yoke line. The princess front sets both, and the princess
    ''' back sets only ShoulderLeft.
    ''' </summary>
    Dim ShoulderLeft, ShoulderRight As Point2d

    ''' <summary>
    ''' Filled by GetSkirtFinLength only in the two shoulder-princess routines; the other routines
    ''' pass literal zeros in these slots.
    ''' </summary>
    Dim SideFrontFinLength, SideBackFinLength As Double
    Dim FrontFinLength As Double
    ''' <summary>
    ''' Height of the yoke seam at center front or center back; each routine derives it in its own
    ''' way, and some also move ArmscyeTop to it.
    ''' </summary>
    Dim YokeDepth As Double

    ''' <summary>
    ''' Top of the side seam at the underarm. The front value comes from CalcSheathSideBustDart
    ''' except in the tuxedo routine. The back starts at (-(gdBodyWidth - BChest), Depth) and is
    ''' then adjusted by CalcBackArmDepth.
    ''' </summary>
    Dim FArmDepth, BArmDepth As Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between the side dart legs SideTop and SideBottom; the princess front
    ''' turns seam points by this angle.
    ''' </summary>
    Dim SideDartAngle As Double

    ''' <summary>
    ''' ShoulderPt is shared by front and back routines and is reloaded from the global shoulder
    ''' points at the start of each one.
    ''' </summary>
    Dim ShoulderPt, NeckPt, BNeckPt As Point2d
    ''' <summary>
    ''' Middle points of the upper and lower armscye arcs: UArmMid is 0.75 lower in Y than
    ''' ShoulderPt, and LArmMid is 0.25 lower in Y than ArmscyeTop.
    ''' </summary>
    Dim UArmMid, LArmMid As Point2d
    ''' <summary>
    ''' Intermediate value used only while deriving Depth in the tuxedo routine and the princess
    ''' back.
    ''' </summary>
    Dim CbWaist As Double
    ''' <summary>
    ''' FSideWaist and BSideWaist are the bottom of the side seam and the pivot about which
    ''' non-WaistFit-3 yoke gathers turn the upper points.
    ''' </summary>
    Dim FSideWaist, FSideHip, BSideWaist, BSideHip As Point2d
    Dim FSideHem, BSideHem As Point2d

    ''' <summary>
    ''' Waist ends of the dart legs, placed half the dart width either side of the upper dart point
    ''' at waist height Y 0.
    ''' </summary>
    Dim WaistRightDart, WaistLeftDart As Point2d
    ''' <summary>
    ''' Side seam length from the underarm down to the chest yoke seam, set only by the chest yoke
    ''' front.
    ''' </summary>
    Dim YokeSsLength As Double
    ''' <summary>
    ''' SideDartCenter is an output of CalcSheathSideBustDart in the front routines.
    ''' </summary>
    Dim WaistLeft, WaistRight, WaistDartPt, SideDartCenter As Point2d
    ''' <summary>
    ''' ArmscyeTop is the chest-level point where the upper and lower armscye arcs meet; the arc
    ''' lengths go into gdFArmTop/gdBArmTop and gdFArmBot/gdBArmBot.
    ''' </summary>
    Dim ArmscyeBottom, ArmscyeTop As Point2d

    ''' <summary>
    ''' Midpoint of the neck-to-shoulder line in the decorative front, where the upper front's
    ''' diagonal edge meets the shoulder.
    ''' </summary>
    Dim MidShlth As Point2d

    Dim BChest As Double

    ''' <summary>
    ''' Scratch points reused for arc middle points, DOGS and grainline ends, and label positions;
    ''' they carry no meaning between steps.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d

    Dim FChest As Double
    ''' <summary>
    ''' Depth is the label height and, in back routines, the starting underarm height Cb/2; several
    ''' fronts read it without setting it.
    ''' </summary>
    Dim Depth, FWaist As Double
    Dim BustPt As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Scratch points; P0 to P2 hold dart markings, arc ends and seam-allowance points.
    ''' </summary>
    Dim P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Dim BackFinLength As Double
    Dim FWDart, FHip, BHip As Double
    ''' <summary>
    ''' Turn angle produced by INCHtoRAD from a yoke gather amount; fronts turn by +dAngle and backs
    ''' by -dAngle.
    ''' </summary>
    Dim dAngle As Double
    ''' <summary>
    ''' Side bust dart legs and point from CalcSheathSideBustDart; SideTop and SideBottom also set
    ''' SideDartAngle.
    ''' </summary>
    Dim SideTop, SideBottom, SideDartPt As Point2d

    ''' <summary>
    ''' Result of BustCupAdjustment, passed to CalcNeckShoulderPoints and the yoke routines; the
    ''' neckline yoke front also adds twice this value to the neck height.
    ''' </summary>
    Dim BustAdj As Double
    Dim BWaist As Double

    ''' <summary>
    ''' HemAllowance comes back from GetSkirtFinLength; the decorative front then overrides it.
    ''' </summary>
    Dim HemAllowance, FExtension, BExtension As Double

    ''' <summary>
    ''' Holds the Boolean returned by gActiveCAD.Last in the decorative front.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws the lower front for a yoke whose seam runs from center front to the shoulder point;
    ''' ShoulderYokeFront receives the neck, shoulder and armscye points and the yoke depth. The
    ''' lower front gets its armscye, side seam, optional waist darts and skirt here.
    ''' </summary>
    Friend Sub SheathShoulderYokeFront()
        Try

            ' Only the front and back finished lengths and HemAllowance are wanted; the two
            ' side-panel slots receive literal zeros.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call BustCupAdjustment(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetWaist(FWaist, BWaist)

            Call GetHip(FHip, BHip)

            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            ' The global neck and shoulder points copied below are read only after this call has
            ' run.
            Call CalcNeckShoulderPoints(BustAdj)

            ' CalcSheathSideBustDart supplies FSideWaist and FArmDepth, the bottom and top of the
            ' side seam, which every later step here builds on.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength raises ShoulderPt by 0.25 in Y before Locate moves it by
            ' the negated setting along the ShoulderPt–NeckPt line.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The back routines place their shoulder point at this distance from BNeckPt, so both
            ' shoulder seams get the same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' ArmscyeTop sits halfway between shoulder and underarm height, shifted by
            ' FChestLevel, and 0.25 from UArmMid less FChestWidth in X. Example: shoulder (-5,
            ' 16), FArmDepth.Y 8, FChestLevel 0.5 and FChestWidth 1 give UArmMid (-4.875, 15.25)
            ' and ArmscyeTop (-5.625, 12.5).
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' Cf less the neck depth and the yoke depth setting; for example Cf 17, FNeckDepth 3
            ' and FYokeDepth 2 give a seam height of 12.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
            Call ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
            Dim CfNeckPt, ExtendedSeamlinePt, GrainlineTop As Point2d
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            GrainlineTop.X = 0
            GrainlineTop.Y = FrontFinLength - udtSetting.CfExtension
            ' The lower front's center front starts at ExtendedSeamlinePt, on the yoke seam at X
            ' 0, rather than at the neck.
            ExtendedSeamlinePt.X = 0
            ExtendedSeamlinePt.Y = YokeDepth
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(ExtendedSeamlinePt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            ' Yoke gathers are added at the top edge only when YokeGathers is nonzero. WaistFit 3
            ' translates the four upper points by YokeGathers toward negative X. Other fits swing
            ' them about FSideWaist by the angle INCHtoRAD gives for that amount.
            Select Case udtStyle.WaistFit
                Case 3
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If
                Case Else
                    If (udtSetting.YokeGathers <> 0) Then
                        ' Each point is rebuilt by LinePt at its own distance from FSideWaist, so
                        ' it moves on a circle about the side waist and the side seam keeps its
                        ' length.
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)

                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        Call LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)

                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        Call LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)

                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        Call LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ' Only the X of the turned ArmscyeTop is kept. Its Y is reset by the
                        ' chest-level formula from the already turned ShoulderPt and the not yet
                        ' turned FArmDepth, so moving the FArmDepth step above this line would
                        ' change the height.
                        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        Call LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select

            ' Style 2 curves the seam through a point 0.25 in from center front at seam height;
            ' every other style draws a straight seam from center front to the shoulder.
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = ExtendedSeamlinePt.Y
                    Call AddArcBP(ShoulderPt, dpP1, ExtendedSeamlinePt)
                Case Else 'Yoke style = 1 or 3 line
                    Call AddLineBP(ExtendedSeamlinePt, ShoulderPt)
            End Select

            ' Both arcs meet at ArmscyeTop and their lengths are summed into gdFArmLength; LArmMid
            ' is re-set because the gathers may have moved ArmscyeTop.
            Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            ' Fronts mark the armscye join with a filled rectangle; the back routines use a filled
            ' circle at the same point.
            Call FilledRectangleMarking(ArmscyeTop)

            ' Measured after the gathers have moved FArmDepth; CalcBackArmDepth in the back
            ' routine takes this value.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            ' StretchType above 2 adds the DOGS mark from 1 unit toward center front of ArmscyeTop
            ' across to X -2, both ends 3 higher in Y than ArmscyeTop.
            If udtSetting.StretchType > 2 Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                Call DrawDOGS(dpP0, dpP1)  ' Draw Grainline
            End If

            ' WaistFit 3 makes the side seam vertical by giving the waist end the same X as the
            ' possibly shifted FArmDepth.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            Call AddLineBP(FSideWaist, FArmDepth)
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            ' For a jumpsuit neither the skirt nor the seam allowances are added here.
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            ' Depth is not set in this routine, so the label height is whatever value a routine in
            ' the module last stored.
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the shoulder yoke front. It reads gdFShLth and gdFSideseamLength, so a
    ''' front routine must have run first. Offsets the front subtracts are added here because the
    ''' back extends from center back toward positive X.
    ''' </summary>
    Friend Sub SheathShoulderYokeBack()
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        ' Depth, half of Cb, is the starting underarm height, and BArmDepth lies BChest in from
        ' center back; gdBodyWidth 20 and BChest 9 give X -11.
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Places the back shoulder point using the front shoulder length gdFShLth, which must
        ' already hold a front routine's value.
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ' Computed from the first BArmDepth.Y (Depth) before CalcBackArmDepth adjusts BArmDepth.
        ' WaistFit 3 keeps this height, while the other path recomputes it afterwards.
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        ' Example: Cb 16, BNeckDepth 1 and BYokeDepth 3 put the back yoke seam at 12.
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
        ' BArmDepth is adjusted from the front side seam length and BSideWaist, so the back side
        ' seam is derived from the front.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' Get the back extension.
        Call GetExtensions(FExtension, BExtension)
        Call ShoulderYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        Dim CbNeckPt, ExtendedSeamlinePt, GrainlineTop As Point2d
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = YokeDepth
        GrainlineTop.X = -gdBodyWidth
        GrainlineTop.Y = BackFinLength - udtSetting.CbExtension
        ExtendedSeamlinePt.X = -gdBodyWidth
        ExtendedSeamlinePt.Y = YokeDepth
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(ExtendedSeamlinePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' Unlike the front, this runs even when YokeGathers is 0. WaistFit 3 shifts toward
        ' positive X and resets BArmDepth.Y to Depth, discarding the height CalcBackArmDepth gave.
        ' Other fits turn by -dAngle about BSideWaist.
        Select Case udtStyle.WaistFit
            Case 3
                ShoulderPt.X = ShoulderPt.X + udtSetting.YokeGathers
                UArmMid.X = UArmMid.X + udtSetting.YokeGathers
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)

                LegLength = LINELENGTH(ShoulderPt, BSideWaist)
                Call LinePt(BSideWaist, ShoulderPt, LegLength, -dAngle, ShoulderPt)

                LegLength = LINELENGTH(UArmMid, BSideWaist)
                Call LinePt(BSideWaist, UArmMid, LegLength, -dAngle, UArmMid)

                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                Call LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select

        ' Style 2 curves through a point 0.25 in from center back; any other style draws a
        ' straight seam.
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = ExtendedSeamlinePt.Y
                Call AddArcBP(ShoulderPt, dpP1, ExtendedSeamlinePt)
            Case Else 'Yokestyle = 1 or 3 line
                Call AddLineBP(ExtendedSeamlinePt, ShoulderPt)
        End Select

        Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        ' With WaistFit 3 the waist end has just been given BArmDepth's X, so this side seam is
        ' vertical.
        Call AddLineBP(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        ' The back layer is moved by the offset GetSeparatePiecesBackOffset returns, and the X
        ' used is kept in gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the lower front for a yoke whose seam runs from center front to ArmscyeTop instead of
    ''' the shoulder. No shoulder line or upper armscye arc is drawn here, only the lower arc from
    ''' ArmscyeTop down. The gathers therefore move just ArmscyeTop and FArmDepth.
    ''' </summary>
    Friend Sub SheathArmscyeYokeFront()
        Try

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call BustCupAdjustment(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetHip(FHip, BHip)

            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Styles 1 and 4 put the seam at the measured yoke depth and raise ArmscyeTop to it. A
            ' depth lower than FArmDepth.Y becomes 0.25 above it: Cf 17, FNeckDepth 3 and
            ' FYokeDepth 7 give 7, which with FArmDepth.Y 8 becomes 8.25. Other styles place the
            ' seam FYokeDepth lower than ArmscyeTop.
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
                    If YokeDepth < FArmDepth.Y Then YokeDepth = FArmDepth.Y + 0.25
                    ArmscyeTop.Y = YokeDepth
                Case Else
                    YokeDepth = ArmscyeTop.Y - udtSetting.FYokeDepth
            End Select

            ' ArmscyeYokeFront receives the shoulder and armscye points and the settled YokeDepth
            ' before any gathers move ArmscyeTop.
            Call ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
            Dim CfNeckPt, ExtendedSeamlinePt, GrainlineTop As Point2d
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            GrainlineTop.X = 0
            GrainlineTop.Y = FrontFinLength - udtSetting.CfExtension
            ExtendedSeamlinePt.X = 0
            ExtendedSeamlinePt.Y = YokeDepth
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(ExtendedSeamlinePt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' WaistFit 3 shifts the two lower-armscye points toward negative X; other fits turn
            ' them about FSideWaist, here even when YokeGathers is 0.
            Select Case udtStyle.WaistFit
                Case 3
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)

                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    Call LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ' The chest-level height set here is only final for styles other than 1 and 4;
                    ' the next Select puts those two back at YokeDepth.
                    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select

            ' Styles 1 and 4 restore ArmscyeTop to the yoke height so the straight seam meets the
            ' armscye there. Style 2 arcs through a point 0.25 in from center front, and any other
            ' style draws a straight seam to ArmscyeTop.
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    ArmscyeTop.Y = YokeDepth
                    Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop)
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = ExtendedSeamlinePt.Y
                    Call AddArcBP(ArmscyeTop, dpP1, ExtendedSeamlinePt)
                Case Else
                    Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop)
            End Select

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > 2 Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                Call DrawDOGS(dpP0, dpP1)  ' Draw Grainline
            End If

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            Call AddLineBP(FSideWaist, FArmDepth) 'sideseam
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the armscye yoke front. YokeDepth and ArmscyeTop.Y are settled while
    ''' BArmDepth.Y still equals Depth, before CalcBackArmDepth changes it. The clamp below
    ''' therefore compares with Cb/2.
    ''' </summary>
    Friend Sub SheathArmscyeYokeBack()
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
                ' Example: Cb 16, BNeckDepth 1 and BYokeDepth 8 give 7; since that is lower than
                ' BArmDepth.Y 8, the seam moves to 8.25.
                If YokeDepth < BArmDepth.Y Then YokeDepth = BArmDepth.Y + 0.25
                ArmscyeTop.Y = YokeDepth
            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select

        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        Call GetExtensions(FExtension, BExtension)
        Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)
        Dim CbNeckPt, GrainlineTop, ExtendedSeamlinePt As Point2d
        CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = YokeDepth
        GrainlineTop.X = -gdBodyWidth : GrainlineTop.Y = BackFinLength - udtSetting.CbExtension
        ' The back's center back line begins at the yoke seam, at X -gdBodyWidth.
        ExtendedSeamlinePt.X = -gdBodyWidth : ExtendedSeamlinePt.Y = YokeDepth
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(ExtendedSeamlinePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' Mirrors the front: WaistFit 3 shifts toward positive X and resets BArmDepth.Y to Depth;
        ' other fits turn by -dAngle about BSideWaist.
        Select Case udtStyle.WaistFit
            Case 3
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)

                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                Call LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        ' As in the front, styles 1 and 4 put ArmscyeTop back at YokeDepth after the gather step
        ' recomputed its height.
        Select Case udtStyle.YokeStyle
            Case 1, 4
                ArmscyeTop.Y = YokeDepth
                Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop)
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = ExtendedSeamlinePt.Y
                Call AddArcBP(ArmscyeTop, dpP1, ExtendedSeamlinePt)
            Case Else
                Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop)
        End Select
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Call AddLineBP(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then
            Call DrawSheathBackSkirt(BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Splits the front into three layers: Front (lyUFront), Upper Front (lyUCFront) and Side Front
    ''' (lyUSFront). The dividing diagonal runs from CrossPt, 2 in from center front and 2 higher
    ''' than a fixed yoke line, to the middle of the side seam. It also draws the back neckline and
    ''' center back.
    ''' </summary>
    Friend Sub SheathDecoFront()
        ' SideSeamPt is the midpoint of the side seam; DartIntersectPt is the vertex where the
        ' diagonal seam meets the center dart leg.
        Dim SideSeamPt, DartIntersectPt As Point2d
        Try
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call BustCupAdjustment(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetWaist(FWaist, BWaist)

            Call GetHip(FHip, BHip)

            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' Drawn on the back layer with BackFinLength and BExtension.
            Call DrawBackNeckline(BackFinLength, lyUBack, colUBack)
            Call DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)

            Depth = udtMeas.Cb / 2
            ' Zero seam allowance zeroes the hem allowance; a Curved hem then replaces it with
            ' SeamAll, so with SeamAll 0 both give 0. The result shortens GrainlineTop below.
            If udtSetting.SeamAll = 0 Then HemAllowance = 0
            If udtStyleText.HemShape = "Curved" Then HemAllowance = udtSetting.SeamAll

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Example: FUDartPoint.X -4 and a dart width of 1.5 put the leg ends at X -3.25 and
            ' -4.75 on waist height 0.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Call DecoYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)
            ' A fixed 5 below the neck depth: Cf 17 and FNeckDepth 3 put the line at 9 and CrossPt
            ' at (-2, 11).
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - 5
            Dim CfNeckPt, ExtendedSeamlinePt, GrainlineTop, CrossPt As Point2d
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            GrainlineTop.X = 0
            GrainlineTop.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance
            ExtendedSeamlinePt.X = 0
            ExtendedSeamlinePt.Y = YokeDepth
            CrossPt.X = -2
            CrossPt.Y = YokeDepth + 2
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)
            ' The upper front outline runs from CrossPt to the shoulder midpoint, along the
            ' shoulder and both armscye arcs to FArmDepth, down to SideSeamPt and back to CrossPt.
            Call LocateMid(NeckPt, ShoulderPt, MidShlth)
            Call AddLineBP(CrossPt, MidShlth)
            Call AddLineBP(MidShlth, ShoulderPt)
            Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)

            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

            If udtSetting.StretchType > 2 Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                Call DrawDOGS(dpP0, dpP1)  ' Draw Grainline
            End If
            ' SideSeamPt is located half of gdFSideseamLength from FArmDepth toward FSideWaist, so
            ' it is the side seam's midpoint.
            Call Locate(FArmDepth, FSideWaist, gdFSideseamLength / 2, SideSeamPt)
            Call AddLineBP(CrossPt, SideSeamPt)
            Call AddLineBP(FArmDepth, SideSeamPt)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' FindInt gets the dart leg line WaistRightDart–FUDartPoint and the diagonal
            ' CrossPt–SideSeamPt. Its result becomes the vertex shared by the diagonal and the
            ' center dart leg.
            Call FindInt(WaistRightDart, FUDartPoint, CrossPt, SideSeamPt, DartIntersectPt)
            Call DrawCF(ExtendedSeamlinePt, GrainlineTop)
            ' Without a center front box pleat, the handle gActiveCAD.Last returns after DrawCF is
            ' tagged with mirror-line data.
            If Not udtStyle.CFBoxPleat Then
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
            End If
            ' With seam allowance, the center front end of the diagonal becomes P0, SeamAll along
            ' from ExtendedSeamlinePt toward CrossPt. Short center front lines are drawn to P0 and
            ' to SeamAll + 0.25 above the seam point. Without allowance the diagonal starts at
            ' center front.
            If udtSetting.SeamAll > 0 Then
                Call Locate(ExtendedSeamlinePt, CrossPt, udtSetting.SeamAll, P0)
                Call AddLineBP(P0, CrossPt)
                Call DrawCF(ExtendedSeamlinePt, P0)
                dpP0.X = ExtendedSeamlinePt.X
                dpP0.Y = ExtendedSeamlinePt.Y + (udtSetting.SeamAll + 0.25)
                Call DrawCF(ExtendedSeamlinePt, dpP0)
                dpP0.X = GrainlineTop.X
                dpP0.Y = GrainlineTop.Y - udtSetting.SeamAll
            Else
                Call AddLineBP(ExtendedSeamlinePt, CrossPt)
            End If
            Call AddLineBP(CrossPt, DartIntersectPt)
            Call AddLineBP(DartIntersectPt, FUDartPoint)

            ' The shared dart leg DartIntersectPt–FUDartPoint is drawn once on the Front layer and
            ' again on the Side Front layer. The right leg belongs to Front and the left leg to
            ' Side Front.
            Call AddLineBP(WaistRightDart, FUDartPoint)
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            Call AddLineBP(DartIntersectPt, FUDartPoint) ' center dart leg
            Call AddLineBP(WaistLeftDart, FUDartPoint) ' side wdart

            ' The Side Front closes along the diagonal from SideSeamPt to DartIntersectPt and
            ' along the lower side seam from FSideWaist to SideSeamPt.
            Call AddLineBP(SideSeamPt, DartIntersectPt)
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            Call AddLineBP(FSideWaist, SideSeamPt) 'sideseam
            ' The skirt follows princess lines through the dart point and both waist dart legs.
            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip) ' skirt
            ' Each of the three pieces is labelled on its own layer, placed relative to the points
            ' that bound it.
            dpP0.X = DartIntersectPt.X + 1
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = DartIntersectPt.Y + 1
            gsPieceName = "Upper Front"
            Call DrawText(dpP0, lyUCFront) ' Draw text
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = SideSeamPt.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront) ' Draw text

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUCFront, colUCFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)

            ' Upper Front moves by a fixed (-4, 4) and Side Front by GetSeparatePiecesFrontOffset,
            ' while Front stays in place.
            dpP0.X = -4
            dpP0.Y = 4
            Call SeparatePieces(lyUCFront, dpP0)
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the lower front for a chest yoke whose seam leaves the side seam FYokeDepth below the
    ''' underarm at dpP and runs to center front. ChestYokeFront receives the shoulder, armscye and
    ''' seam points. This routine draws no armscye arcs, only the lower piece from the seam down.
    ''' </summary>
    Friend Sub SheathChestYokeFront()
        Try
            Dim dpP As Point2d
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetHip(FHip, BHip)
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cb / 2
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' dpP is found by Locate at the FYokeDepth setting along the side seam from FArmDepth
            ' toward FSideWaist; the seam's center front end starts level with it.
            Call Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, dpP)
            Dim ptCfNeck, ptSeamline, ptGrainline As Point2d
            ptCfNeck.X = 0
            ptCfNeck.Y = udtMeas.Cf - udtSetting.FNeckDepth
            ptGrainline.X = 0
            ptGrainline.Y = FrontFinLength - udtSetting.CfExtension
            ptSeamline.X = 0
            ptSeamline.Y = dpP.Y
            Call ChestYokeFront(ShoulderPt, dpP, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)

            ' Measured before the gather shift moves dpP.X.
            YokeSsLength = LINELENGTH(FArmDepth, dpP)
            ' Gathers here are a plain shift of dpP toward negative X for every WaistFit; WaistFit
            ' 3 later aligns FSideWaist with the shifted point.
            dpP.X = dpP.X - udtSetting.YokeGathers

            ' Styles 2 and 3 drop the center front end FYokeDepth lower than dpP, so dpP.Y 6 and
            ' FYokeDepth 2 give 4; style 1 keeps the seam level.
            Select Case udtStyle.YokeStyle
                Case 2, 3
                    ptSeamline.Y = dpP.Y - udtSetting.FYokeDepth
                Case Else 'case 1 square
            End Select

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(ptSeamline, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            ' Style 2 arcs from dpP through a point 0.25 in from center front to the seam's center
            ' front end; other styles use a straight line.
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = ptSeamline.Y
                    Call AddArcBP(dpP, dpP1, ptSeamline)
                Case Else
                    Call AddLineBP(ptSeamline, dpP) ' yoke line to chest width
            End Select

            ' Still measured over the full side seam from FSideWaist to FArmDepth, not only the
            ' part below the yoke, and passed on to the back routine.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > 2 Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                Call DrawDOGS(dpP0, dpP1)  ' Draw Grainline
            End If

            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = dpP.X
            End If
            Call AddLineBP(FSideWaist, dpP) 'sideseam
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            dpP0.X = -4
            ' The label sits 1 lower in Y than the seam's center front end instead of at Depth.
            dpP0.Y = ptSeamline.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the chest yoke front. dpP is located along the back side seam after
    ''' CalcBackArmDepth has adjusted BArmDepth, and the gathers shift it toward positive X.
    ''' </summary>
    Friend Sub SheathChestYokeBack()
        Dim dpP As Point2d
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        Call GetExtensions(FExtension, BExtension)

        Call Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, dpP)
        Dim CbNeckPt, GrainlineTop, ExtendedSeamlinePt As Point2d
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = YokeDepth

        GrainlineTop.X = -gdBodyWidth
        GrainlineTop.Y = BackFinLength - udtSetting.CbExtension
        ExtendedSeamlinePt.X = -gdBodyWidth
        ExtendedSeamlinePt.Y = dpP.Y
        Call ChestYokeBack(BNeckPt, ShoulderPt, dpP, UArmMid, ArmscyeTop, BArmDepth)

        dpP.X = dpP.X + udtSetting.YokeGathers
        ' Styles 2 and 3 drop the center back end BYokeDepth lower than dpP; style 1 keeps the
        ' seam level.
        Select Case udtStyle.YokeStyle
            Case 2, 3
                ExtendedSeamlinePt.Y = dpP.Y - udtSetting.BYokeDepth
            Case Else
                'yoke style 1
        End Select
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(ExtendedSeamlinePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' Style 3 and the default both draw a straight seam; style 2 arcs from center back through
        ' a point 0.25 in from it to dpP.
        Select Case udtStyle.YokeStyle
            Case 3
                Call AddLineBP(ExtendedSeamlinePt, dpP)
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = ExtendedSeamlinePt.Y
                Call AddArcBP(ExtendedSeamlinePt, dpP1, dpP)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = dpP.Y
                Call AddLineBP(ExtendedSeamlinePt, dpP)
        End Select

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = dpP.X
        End If
        ' The lower back's side seam starts at the yoke seam point dpP, not at the underarm.
        Call AddLineBP(dpP, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then
            Call DrawSheathBackSkirt(BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = ExtendedSeamlinePt.Y - 1
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the lower front for a yoke whose seam runs straight from the center front neck point
    ''' to ArmscyeTop. NecklineYokeFront receives the armscye points and that neck height.
    ''' </summary>
    Friend Sub SheathNecklineYokeFront()
        Try

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            Call BustCupAdjustment(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetHip(FHip, BHip)

            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            Dim CfNeckPt, ExtendedSeamlinePt, GrainlineTop As Point2d
            CfNeckPt.X = 0
            ' Twice the bust adjustment is added to the neck height: Cf 17, FNeckDepth 3 and
            ' BustAdj 0.25 give 14.5.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
            GrainlineTop.X = 0
            GrainlineTop.Y = FrontFinLength - udtSetting.CfExtension
            ExtendedSeamlinePt.X = 0
            ExtendedSeamlinePt.Y = CfNeckPt.Y
            Call NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, CfNeckPt.Y)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call DrawAlternateCenterFront(ExtendedSeamlinePt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' Same gather handling as the armscye yoke front: a shift for WaistFit 3, otherwise a
            ' turn about FSideWaist with ArmscyeTop's height recomputed.
            Select Case udtStyle.WaistFit
                Case 3
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    Call LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Call LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select

            ' The front has no yoke style choice; the seam is always one straight line.
            Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop) 'neckline to armscye
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > 2 Then
                dpP0.X = ArmscyeTop.X + 1 : dpP0.Y = ArmscyeTop.Y + 3 : dpP1.X = -2 : dpP1.Y = ArmscyeTop.Y + 3
                Call DrawDOGS(dpP0, dpP1)  ' Draw Grainline
            End If

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            Call AddLineBP(FSideWaist, FArmDepth) 'sideseam
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            If giGarmentType <> gtJumpsuit Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip)
            End If
            dpP0.X = -4 : dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the neckline yoke front; the seam runs straight from the center back
    ''' neck point to ArmscyeTop.
    ''' </summary>
    Friend Sub SheathNecklineYokeBack()
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokeDepth = ArmscyeTop.Y
            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select

        Dim CbNeckPt, ExtendedSeamlinePt, GrainlineTop As Point2d
        CbNeckPt.X = -gdBodyWidth
        ' Example: Cb 16 and BNeckDepth 1 put the center back neck point, and the seam start, at
        ' 15.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        GrainlineTop.X = -gdBodyWidth
        GrainlineTop.Y = BackFinLength - udtSetting.CbExtension
        ExtendedSeamlinePt.X = -gdBodyWidth
        ExtendedSeamlinePt.Y = CbNeckPt.Y
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        Call GetExtensions(FExtension, BExtension)
        Call NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, CbNeckPt.Y)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call DrawAlternateCenterBack(ExtendedSeamlinePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        ' Mirrors the front gathers with a shift toward positive X or a turn by -dAngle about
        ' BSideWaist.
        Select Case udtStyle.WaistFit
            Case 3
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)

                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                Call LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        Call AddLineBP(ExtendedSeamlinePt, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Call AddLineBP(BArmDepth, BSideWaist)
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a front whose yoke seam rises from center front at YokeDepth to ShoulderDartPt, a
    ''' point on the shoulder line; the front keeps the shoulder from there to ShoulderPt. The
    ''' underarm point is derived here instead of by CalcSheathSideBustDart. The side waist comes
    ''' from GetFrontSideWaist.
    ''' </summary>
    Friend Sub SheathTuxedoYoke()
        Try
            ' Unlike the other routines, the side-length slots receive FrontFinLength and
            ' BackFinLength themselves.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, FrontFinLength, BackFinLength, HemAllowance)

            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' The three steps reduce to Cb/2 - 0.625 whatever Cf is: Cf 18 and Cb 16 give 12, then
            ' CbWaist 5, then 12 - 4.625 = 7.375.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            ' FArmDepth is located Armdrop along the line from the chest side (-FChest, Depth)
            ' toward the hip side (-FHip, FrontFinLength) and then raised 0.5; its side seam
            ' length is re-measured after the gathers.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' Half the shoulder length plus ShoulderDartPos from the neck: gdFShLth 5 and
            ' ShoulderDartPos 0.5 locate ShoulderDartPt 3 from NeckPt toward ShoulderPt.
            LegLength = gdFShLth / 2 + udtSetting.ShoulderDartPos
            Dim ShoulderDartPt As Point2d
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderDartPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth

            Call TuxedoYokeFront(NeckPt, ShoulderDartPt, BustAdj, YokeDepth)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Dim CfNeckPt As Point2d
            CfNeckPt.X = 0
            CfNeckPt.Y = YokeDepth
            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            ' Same gather handling as the shoulder yoke front, except that ShoulderDartPt never
            ' moves; the shoulder line drawn from ShoulderPt to ShoulderDartPt absorbs the shift.
            Select Case udtStyle.WaistFit
                Case 3
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If
                Case Else
                    If (udtSetting.YokeGathers <> 0) Then
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)

                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        Call LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)

                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        Call LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)

                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        Call LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        Call LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select

            Call AddLineBP(ShoulderPt, ShoulderDartPt)
            ' Style 2 puts P0 on the line from dpP0 toward ShoulderDartPt, as far from dpP0 as
            ' dpP0 is from center front, then draws an arc from center front through (-0.25,
            ' YokeDepth) to P0. With ShoulderDartPt.X -3, dpP0.X is -2 and that distance is 2.
            ' Style 3 draws one line; others go level to dpP0, then up.
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP0.X = ShoulderDartPt.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    LegLength = LINELENGTH(dpP0, dpP1)
                    Call Locate(dpP0, ShoulderDartPt, LegLength, P0)
                    Call AddLineBP(P0, ShoulderDartPt)
                    dpP2.X = -0.25
                    dpP2.Y = YokeDepth
                    Call AddArcBP(dpP1, dpP2, P0)
                Case 3
                    dpP0.X = 0 : dpP0.Y = YokeDepth
                    Call AddLineBP(dpP0, ShoulderDartPt)
                Case Else
                    dpP0.X = ShoulderDartPt.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    Call AddLineBP(dpP0, ShoulderDartPt)
                    Call AddLineBP(dpP0, dpP1)
            End Select

            Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)

            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            ' WaistFit 3 collapses the side waist onto FArmDepth in X and Y and draws no side
            ' seam; other fits draw it.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                Call AddLineBP(FSideWaist, FArmDepth)
            End If


            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If
            If giGarmentType <> gtJumpsuit Then Call DrawSheathFrontSkirt(FSideWaist, FHip)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Combines an armscye-height yoke with a princess seam through the bust point FUDartPoint. The
    ''' front below the yoke splits into Front (lyUFront), between center front and the seam, and
    ''' Side Front (lyUSFront). ShoulderLeft and FArmDepth are turned about FUDartPoint by the side
    ''' dart angle.
    ''' </summary>
    Friend Sub SheathShoulderPrincessYokedFront()

        Try
            Call GetExtensions(FExtension, BExtension)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            FWDart = GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' CalcAngle measures the angle at FUDartPoint between the side dart legs returned just
            ' above.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' The yoke line sits at ArmscyeTop's height for every yoke style here; ShoulderRight
            ' is directly above the bust point on that line.
            YokeDepth = ArmscyeTop.Y

            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = YokeDepth

            ' Example: FUDartPoint.X -4 and a dart width of 1 give leg ends at -3.5 and -4.5.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            ' LinePt rebuilds each point at its own distance from FUDartPoint, turned by
            ' SideDartAngle. FSideWaist stays put, so the side seam is measured only afterwards.
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            Call ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' With no local declared here, this writes the module-level CfNeckPt, at center front
            ' on the yoke line.
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y

            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' The Front piece runs along the yoke line from center front to ShoulderRight, then
            ' down the princess seam through FUDartPoint to WaistRightDart, with a notch 0.25
            ' further right at the waist.
            dpP1.X = 0 : dpP1.Y = YokeDepth
            Call AddLineBP(ShoulderRight, dpP1)
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)

            ' Balance markings sit 2 along each princess seam leg from the bust point.
            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The Side Front takes the yoke line from ShoulderLeft to ArmscyeTop and the lower
            ' armscye arc. gdFArmLength adds gdFArmBot to gdFArmTop as it stands, since this
            ' routine draws no upper arc.
            Call AddLineBP(ShoulderLeft, ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)

            gdFArmLength = gdFArmTop + gdFArmBot

            ' The side front's princess edge leaves the straight legs 2 from the bust point and
            ' joins them with an arc whose middle point P2 lies 1.75 along the waist leg.
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            Call DrawNotch(WaistLeftDart, dpP1)

            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            Select Case udtStyle.WaistFit
                Case 1 ' Maternity or Loose
                    ' Loose fit places the side waist 0.75 inside the hip width, so FHip 10 gives
                    ' X -9.25. Fits other than 1 and 3 keep FSideWaist from CalcSheathSideBustDart.
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    Call AddLineBP(FSideWaist, FArmDepth)
                ' Semi-fitted collapses the side waist onto FArmDepth and draws no side seam.
                Case 3 ' Semi-fitted
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = FArmDepth.Y
                Case Else
                    Call AddLineBP(FSideWaist, FArmDepth)
            End Select
            ' The grainline runs 4 toward center front from FArmDepth, from its height to
            ' FrontFinLength + 3.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            If giGarmentType <> gtJumpsuit Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, lyUFront) ' Draw text
            dpP0.X = FArmDepth.X + 4.25
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, lyUSFront)

            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUFront, colUFront, True)
            If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSFront, colUSFront, True)

            ' Only the Side Front is moved; the Front stays in place.
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the shoulder-princess front: Back (lyUBack) between center back and a
    ''' princess seam through BUDartPoint, and Side Back (lyUSBack). No dart angle is applied; both
    ''' pieces share the yoke-line end ShoulderLeft, straight above BUDartPoint.
    ''' </summary>
    Friend Sub SheathShoulderPrincessYokedBack()

        '   Step 1
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        Call GetBackDartPoint(BUDartPoint, BLDartPoint)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call CalcNeckline()
        Call CalcNeckShoulderPoints(BustAdj)

        ' Depth here is two thirds of Cf, unlike the Cb/2 the other back routines use.
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2

        CbWaist = Depth + 1 - (udtMeas.Cb / 2)
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
        If YokeDepth < BArmDepth.Y Then YokeDepth = BArmDepth.Y + 0.25
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist sits 0.75 less than BHip in from center back: gdBodyWidth 20 and BHip 9
        ' give X -11.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' As in the armscye yoke back, styles 1 and 4 raise ArmscyeTop to the yoke height, with
        ' the same 0.25 clamp above BArmDepth.Y.
        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
                If YokeDepth < BArmDepth.Y Then YokeDepth = BArmDepth.Y + 0.25
                ArmscyeTop.Y = YokeDepth
            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select

        ' The princess seam starts straight above BUDartPoint on the yoke line, with waist dart
        ' legs half the dart width either side.
        ShoulderLeft.X = BUDartPoint.X
        ShoulderLeft.Y = YokeDepth
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        Call GetExtensions(FExtension, BExtension)
        ' This receives BNeckPt and the ShoulderPt relocated to gdFShLth.
        Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Dim CbYokePt As Point2d
        CbYokePt.X = -gdBodyWidth : CbYokePt.Y = ShoulderLeft.Y
        Call DrawAlternateCenterBack(CbYokePt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        dpP0.X = -gdBodyWidth
        dpP0.Y = ShoulderLeft.Y

        ' The Back piece runs along the yoke line from center back to ShoulderLeft, down through
        ' BUDartPoint to WaistLeftDart, with a notch 0.25 toward center back.
        Call AddLineBP(dpP0, ShoulderLeft)
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        Call AddLineBP(ShoulderLeft, BUDartPoint)
        Call FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        Call DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The Side Back's yoke edge runs from ShoulderLeft to the X of ArmscyeTop at YokeDepth,
        ' then follows the lower armscye arc.
        dpP0.X = ArmscyeTop.X : dpP0.Y = YokeDepth
        Call AddLineBP(dpP0, ShoulderLeft)
        dpP1.X = BArmDepth.X - 0.25
        dpP1.Y = BArmDepth.Y
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25

        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)

        gdBArmLength = gdBArmTop + gdBArmBot

        Call FilledCircleMarking(ArmscyeTop)
        ' WaistFit 3 collapses the side waist onto BArmDepth; otherwise the side waist is reset to
        ' its hip-based X at waist height before the side seam is drawn.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
            Call AddLineBP(BArmDepth, BSideWaist)
        End If
        ' The Side Back repeats the princess edge from ShoulderLeft through BUDartPoint to
        ' WaistRightDart, with a notch 0.25 toward the side.
        Call AddLineBP(BUDartPoint, WaistRightDart)
        Call AddLineBP(ShoulderLeft, BUDartPoint)
        Call FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y

        Call DrawNotch(WaistRightDart, dpP0)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        Call AddLineBP(BArmDepth, BSideWaist)
        ' The grainline runs 3 toward center back from BArmDepth, from its height to BackFinLength
        ' + 3.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)
        ''   skirt
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If
        If giGarmentType <> gtJumpsuit Then
            ' The princess back skirt takes the lower dart point BLDartPoint and both waist dart
            ' legs.
            Call DrawSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back"
        Call DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, lyUSBack)

        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUBack, colUBack, True)
        If giGarmentType <> gtJumpsuit And udtSetting.SeamAll > 0 Then Call AddSeams(lyUSBack, colUSBack, True)

        ' The Side Back moves first by the back offset, kept in gdSideBackXOffset; the Back then
        ' moves 3 further toward negative X, kept in gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
