' Drafts the yoked dress bodice pieces into the active CAD drawing: shoulder, armscye, neckline,
' chest, no-dart neckline and tuxedo yokes, plus a three-piece deco front. Each front procedure
' gathers the measurements and builds the neck, shoulder, armhole and side-seam points. It then
' hands them to a yoke helper and outlines the body on the front layer. Most fronts widen the body
' by the yoke gathers, either by a sideways shift for empire waists or by rotating the armhole
' points about the side waist. Each back procedure sizes its shoulder from gdFShLth and its side
' seam from gdFSideseamLength, both stored by a front procedure, so the matching front has to run
' first. Every point lives in a module-level field that keeps its value between calls; centre
' front is X = 0 and centre back is X = -gdBodyWidth.
Option Strict Off
Option Explicit On
''' <summary>
''' Holds only the drafting procedures and their shared working fields; every procedure reads the
''' global measurement, setting and style records and writes its results into global lengths and
''' points.
''' </summary>
Module modDressBodicesYoked
    ''' <summary>
    ''' Working points and lengths shared by all procedures below. Because they are module-level,
    ''' each value survives from one call to the next, and a procedure that reads a field without
    ''' assigning it sees whatever the previous procedure left there.
    ''' </summary>
    Dim BUDartPoint As modStructures.Point2d
    Dim FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Set first by GetDressWaistLength and later replaced by GetEmpireFinLength, so the dart
    ''' helpers called between the two receive the dress length and everything after them receives
    ''' the empire length.
    ''' </summary>
    Dim FrontFinLength As Double
    ''' <summary>
    ''' Y of the yoke seam at the centre line. Each style derives it in its own way: the neck depth
    ''' less a yoke depth, the ArmscyeTop height, a fixed 5 for the deco front, or the FYokeDepth
    ''' setting itself for the tuxedo.
    ''' </summary>
    Dim YokeDepth As Double
    ''' <summary>
    ''' Arm depth, the bottom of the armhole and the top of the side seam; front values come from
    ''' the dart helpers or from Armdrop, back values from BChest and the front side-seam length.
    ''' </summary>
    Dim FArmDepth As modStructures.Point2d
    Dim BArmDepth As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim SideDartAngle As Double
    ''' <summary>
    ''' Reused for the front and the back shoulder point in turn, and moved by the gathers once the
    ''' yoke helper has received it.
    ''' </summary>
    Dim ShoulderPt As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    Dim BNeckPt As modStructures.Point2d
    ''' <summary>
    ''' Middle points of the upper and lower armhole arcs, kept 0.75 and 0.25 in Y from the shoulder
    ''' and from ArmscyeTop respectively.
    ''' </summary>
    Dim UArmMid As modStructures.Point2d
    Dim LArmMid As modStructures.Point2d
    Dim CbWaist As Double
    ''' <summary>
    ''' Side-waist points; the final front and back values are copied into gdpFSideWaist and
    ''' gdpBSideWaist before the waistline is drawn.
    ''' </summary>
    Dim FSideWaist As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    ''' <summary>
    ''' Dart legs of the deco and peplum fronts, and of the peplum back; the deco and side fronts
    ''' are bounded by them.
    ''' </summary>
    Dim WaistRightDart As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d
    Dim YokeSsLength As Double
    Dim WaistLeft As modStructures.Point2d
    Dim WaistRight As modStructures.Point2d
    Dim WaistDartPt As modStructures.Point2d
    Dim SideDartCenter As modStructures.Point2d
    ''' <summary>
    ''' ArmscyeTop is the point that splits the armhole into its two arcs and carries the filled
    ''' marking.
    ''' </summary>
    Dim ArmscyeBottom As modStructures.Point2d
    Dim ArmscyeTop As modStructures.Point2d
    Dim MidShlth As modStructures.Point2d
    Dim BChest As Double
    ''' <summary>
    ''' Scratch points reused for arc middle points, marking ends and label positions; each is
    ''' reassigned before use.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FChest As Double
    ''' <summary>
    ''' Y used for the arm depth and most labels. The back, deco and chest procedures set it to half
    ''' of Cb; the no-dart and tuxedo fronts derive it from Cf and Cb.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double
    Dim BustPt As modStructures.Point2d
    ''' <summary>
    ''' Scratch distance, reassigned before each rotation and placement.
    ''' </summary>
    Dim LegLength As Double
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d
    Dim BackFinLength As Double
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    ''' <summary>
    ''' Angle from INCHtoRAD that turns the gathers into a rotation about the side waist; fronts use
    ''' +dAngle and backs -dAngle because the back piece is laid out in the opposite X direction
    ''' from its centre line.
    ''' </summary>
    Dim dAngle As Double
    Dim SideTop As Modstructures.POINT2D
    Dim SideBottom As Modstructures.POINT2D
    Dim SideDartPt As Modstructures.POINT2D
    ''' <summary>
    ''' Filled by BustCupAdjustment in the front procedures; DressNoDartNeckYokeBack passes it on
    ''' without computing it, so it sees the value left by the last front.
    ''' </summary>
    Dim BustAdj As Double
    Dim BWaist As Double
    ''' <summary>
    ''' Passed to the centre-line helpers; DressDecoFront zeroes it when there is no seam allowance
    ''' and also subtracts it from its bottom centre point.
    ''' </summary>
    Dim HemAllowance As Double
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in DressDecoFront.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Drafts the front for a shoulder yoke. The yoke seam runs from the centre front at YokeDepth
    ''' to the shoulder point, and the armhole follows as two arcs. The side seam, waistline, label
    ''' and seam allowance then finish the piece on the front layer. Along the way it stores the
    ''' shoulder, armhole and side-seam lengths and the side-waist point in globals, and
    ''' DressShoulderYokeBack reads the shoulder and side-seam lengths. Any exception is passed to
    ''' GeneralError with this procedure's name and is not rethrown.
    ''' </summary>
    Friend Sub DressShoulderYokeFront()
        Try
            ' The order below matters: the dart point, bust adjustment and measurements have to
            ' exist before the neckline and dart helpers use them.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' Supplies the side-seam anchors FArmDepth and FSideWaist together with SideBottom,
            ' which CalcEmpireFrontDarts then uses.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Receives FrontFinLength as GetDressWaistLength set it; the next line replaces it
            ' with the empire length.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' Moves the side waist by the blousing setting in Y; a Y of 16 with 1 of blousing
            ' becomes 15, while the centre-front length is left as it is.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' Working copies are taken so that the shoulder changes below do not touch gdpFNeckPt
            ' or gdpFShldPt.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' When a shoulder length is set, the point is first offset 0.25 in Y and then moved
            ' along the neck-to-shoulder line by ShoulderLength through the negative distance
            ' given to Locate.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The resulting shoulder length is stored so that the back shoulders can be made the
            ' same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' UArmMid is 0.125 toward the centre front and 0.75 less in Y than the shoulder.
            ' ArmscyeTop is a further 0.25 toward the centre minus FChestWidth, so a shoulder at X
            ' -5 with FChestWidth 1 gives UArmMid.X -4.875 and ArmscyeTop.X -5.625.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop.Y is halfway between the shoulder and the arm depth, plus FChestLevel: a
            ' shoulder at Y 2, an arm depth at Y 9 and a level of 0 give 2 - (2 - 9) / 2 = 5.5.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' Yoke seam height at the centre front: Cf 14, FNeckDepth 3 and FYokeDepth 4 give a
            ' YokeDepth of 7.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
            ' The yoke helper receives the points before the gathers below move them, so the yoke
            ' keeps the unshifted shoulder and armhole.
            ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
            Dim dpCfTop As POINT2D
            Dim dpCfYoke As POINT2D
            Dim dpCfBottom As POINT2D
            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = YokeDepth
            ' Everything added from here on goes on the front layer and colour. The centre-line
            ' helper is given the yoke-height point, not dpCfTop.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' The gathers widen the body below the yoke. Empire waists shift the shoulder, armhole
            ' points and arm depth sideways, so 1 of gathers moves an arm depth at X -9 to -10.
            ' Other waists rotate those points about FSideWaist by dAngle, which keeps each
            ' point's distance from the side waist. A zero setting leaves everything in place.
            Select Case udtStyle.WaistFit
                Case Is = CAVWaistFit.EMPIRE
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If
                Case Else
                    If udtSetting.YokeGathers <> 0 Then
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ' The rotation also changes ArmscyeTop's Y, so it is recomputed from the
                        ' rotated shoulder and arm depth by the same halfway-plus-FChestLevel
                        ' rule.
                        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select
            ' DEEP joins the centre point to the shoulder with an arc whose middle point lies 0.25
            ' off the centre line at yoke height; every other style uses a straight line.
            Select Case udtStyle.YokeStyle
                Case Is = CAVYokeStyle.DEEP
                    dpP1.X = -0.25
                    dpP1.Y = dpCfYoke.Y
                    AddArcBP(ShoulderPt, dpP1, dpCfYoke)
                Case Else
                    AddLineBP(dpCfYoke, ShoulderPt)
            End Select
            ' The upper arc runs shoulder, UArmMid, ArmscyeTop; its length plus that of the lower
            ' arc gives gdFArmLength.
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            ' LArmMid is rebuilt from the possibly moved ArmscyeTop so that the lower arc keeps
            ' its 0.25 offset after gathering.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            ' The front marks ArmscyeTop with a filled rectangle; the backs use a filled circle at
            ' their own ArmscyeTop.
            FilledRectangleMarking(ArmscyeTop)
            ' Measured after gathering; each back procedure sizes its side seam from this length.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            ' Stretch types above STRETCH_SLEEVES_WAIST get a DrawDOGS line from 1 past ArmscyeTop
            ' in X to X = -2, with both ends 3 past ArmscyeTop in Y.
            If udtSetting.StretchType > CAVStretchType.STRETCH_SLEEVES_WAIST Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If
            ' For empire waists the side waist takes the arm depth's X, so the side seam runs
            ' parallel to the centre line after the sideways shift; an arm depth at X -10 puts the
            ' side waist at -10 too.
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            ' Stores the final side waist before the side seam and waistline are drawn.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)
            EmpireFrontWaistline()
            ' The label goes at X -4 and the current Depth. gsPieceName is assigned just before
            ' each text call, so keep that pairing when adding labels.
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            'Add ADVU seam allowance
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim Message As String
            ' GetCurrentMethod().Name gives this procedure's name for the error report.
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back for a shoulder yoke as a mirror of the front: the centre back is at X =
    ''' -gdBodyWidth and the side points lie at larger X. The shoulder takes the length gdFShLth and
    ''' the side seam takes gdFSideseamLength, both from the front. There is no Try block, so
    ''' exceptions reach the caller. At the end the back layer is moved aside and its X offset is
    ''' kept in gdBackXOffset.
    ''' </summary>
    Friend Sub DressShoulderYokeBack()
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        ' The arm depth sits BChest in from the centre back; gdBodyWidth 20 and BChest 9 give X
        ' -11, and Y is Depth, half of Cb.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist starts at Y -Blousing before Locate places it relative to the arm depth
        ' with BackFinLength. The arm depth is then placed from it with the front side-seam
        ' length.
        BSideWaist.Y = -udtSetting.Blousing
        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ' A straight back waist puts the side waist's Y at BackFinLength, whatever Locate gave it.
        If udtStyle.BWaistStyle = CAVWaistShape.STRAIGHT Then BSideWaist.Y = BackFinLength
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder is made the same length as the front one along the back
        ' neck-to-shoulder line.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' The back offsets mirror the front's. UArmMid moves 0.125 toward the centre back.
        ' ArmscyeTop moves a further 0.25 toward it and BChestWidth away from it, and its Y uses
        ' the same halfway rule with BChestLevel.
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        ' Back yoke height: Cb less BNeckDepth less BYokeDepth, so Cb 16, 1 and 4 give 11.
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
        GetExtensions(FExtension, BExtension)
        ' As on the front, the yoke helper gets the points before any gathers move them.
        ShoulderYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)
        Dim dpCbTop As POINT2D
        Dim dpCbBottom As POINT2D
        Dim dpCbYoke As POINT2D
        dpCbTop.X = -gdBodyWidth
        dpCbTop.Y = YokeDepth
        dpCbBottom.X = -gdBodyWidth
        dpCbBottom.Y = BackFinLength - udtSetting.CbExtension
        dpCbYoke.X = -gdBodyWidth
        dpCbYoke.Y = YokeDepth
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(dpCbYoke, BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
        ' Empire backs shift by +YokeGathers, away from the centre back, and the arm depth's Y
        ' goes back to Depth. Other waists rotate by -dAngle about BSideWaist and recompute
        ' ArmscyeTop.Y.
        Select Case udtStyle.WaistFit
            Case Is = CAVWaistFit.EMPIRE
                ShoulderPt.X = ShoulderPt.X + udtSetting.YokeGathers
                UArmMid.X = UArmMid.X + udtSetting.YokeGathers
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ShoulderPt, BSideWaist)
                LinePt(BSideWaist, ShoulderPt, LegLength, -dAngle, ShoulderPt)
                LegLength = LINELENGTH(UArmMid, BSideWaist)
                LinePt(BSideWaist, UArmMid, LegLength, -dAngle, UArmMid)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        ' The DEEP arc's middle point sits 0.25 in from the centre back at yoke height.
        Select Case udtStyle.YokeStyle
            Case Is = CAVYokeStyle.DEEP
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = dpCbYoke.Y
                AddArcBP(ShoulderPt, dpP1, dpCbYoke)
            Case Else
                AddLineBP(dpCbYoke, ShoulderPt)
        End Select
        AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
        ' The lower arc's middle point is 0.25 less in Y than ArmscyeTop, the same as the front's
        ' LArmMid.
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        ' Empire back side waists take the arm depth's X, mirroring the front.
        If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)
        EmpireBackWaistline()
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        ' GetSeparatePiecesBackOffset fills dpP0, which is passed to SeparatePieces for the back
        ' layer; its X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts the front for an armscye yoke. The yoke seam runs from the centre front to
    ''' ArmscyeTop, so the shoulder and upper armhole are left to the yoke and only the lower arc is
    ''' drawn here. The setup matches DressShoulderYokeFront up to the armhole points, but the yoke
    ''' height comes from ArmscyeTop instead of Cf. Errors go to GeneralError as in the other
    ''' fronts.
    ''' </summary>
    Friend Sub DressArmscyeYokeFront()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' PILLOW_TOP and DEEP_ALPACA put the yoke line level with ArmscyeTop; other styles
            ' subtract FYokeDepth, so ArmscyeTop.Y 5.5 with FYokeDepth 1.5 gives 4.
            Select Case udtStyle.YokeStyle
                Case CAVYokeStyle.PILLOW_TOP
                    YokeDepth = ArmscyeTop.Y
                Case CAVYokeStyle.DEEP_ALPACA
                    YokeDepth = ArmscyeTop.Y
                Case Else
                    YokeDepth = ArmscyeTop.Y - udtSetting.FYokeDepth
            End Select
            ' Unlike the shoulder version, the helper gets no neck point, and it receives the
            ' points before the gathers move them.
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
            Dim dpCfTop As POINT2D
            Dim dpCfYoke As POINT2D
            Dim dpCfBottom As POINT2D
            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = YokeDepth
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' Only ArmscyeTop and FArmDepth move with the gathers, because no shoulder point is
            ' drawn on this piece. ArmscyeTop.Y is recomputed from the unmoved ShoulderPt.
            Select Case udtStyle.WaistFit
                Case Is = CAVWaistFit.EMPIRE
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            ' DEEP curves the yoke edge toward the centre; DEEP_ALPACA also gets a circle marking
            ' at X -0.5 on the yoke line.
            Select Case udtStyle.YokeStyle
                Case CAVYokeStyle.DEEP
                    dpP1.X = -0.25
                    dpP1.Y = dpCfYoke.Y
                    AddArcBP(ArmscyeTop, dpP1, dpCfYoke)
                Case Else
                    AddLineBP(dpCfYoke, ArmscyeTop)
                    If udtStyle.YokeStyle = CAVYokeStyle.DEEP_ALPACA Then
                        dpP0.X = dpCfYoke.X - 0.5
                        dpP0.Y = dpCfYoke.Y
                        CircleMarking(dpP0)
                    End If
            End Select
            ' LArmMid is rebuilt from the gathered ArmscyeTop before the lower arc is drawn.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' This procedure does not compute gdFArmTop, so the total adds the lower arc to the
            ' gdFArmTop value already held.
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > CAVStretchType.STRETCH_SLEEVES_WAIST Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If
            ' Side seam, waistline, label and seam allowance follow the same steps as in the
            ' shoulder-yoke front.
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)
            EmpireFrontWaistline()
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of DressArmscyeYokeFront, set up like DressShoulderYokeBack. The yoke line
    ''' ends at ArmscyeTop and only the lower armhole arc is drawn, and gdBArmLength adds that arc
    ''' to the gdBArmTop already held. There is no Try block.
    ''' </summary>
    Friend Sub DressArmscyeYokeBack()
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.Y = -udtSetting.Blousing
        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        If udtStyle.BWaistStyle = CAVWaistShape.STRAIGHT Then BSideWaist.Y = BackFinLength
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        ' Same yoke-height rule as the armscye front, using BYokeDepth.
        Select Case udtStyle.YokeStyle
            Case CAVYokeStyle.PILLOW_TOP
                YokeDepth = ArmscyeTop.Y
            Case CAVYokeStyle.DEEP_ALPACA
                YokeDepth = ArmscyeTop.Y
            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select
        GetExtensions(FExtension, BExtension)
        ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)
        Dim dpCbTop As POINT2D
        Dim dpCbBottom As POINT2D
        Dim dpCbYoke As POINT2D
        dpCbTop.X = -gdBodyWidth
        dpCbTop.Y = YokeDepth
        dpCbBottom.X = -gdBodyWidth
        dpCbBottom.Y = BackFinLength - udtSetting.CbExtension
        dpCbYoke.X = -gdBodyWidth
        dpCbYoke.Y = YokeDepth
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(dpCbYoke, BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
        ' Empire backs shift ArmscyeTop and the arm depth by +YokeGathers and reset the arm
        ' depth's Y; other waists rotate them by -dAngle.
        Select Case udtStyle.WaistFit
            Case Is = CAVWaistFit.EMPIRE
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        ' A DEEP arc passes 0.25 in from the centre back at yoke height; other styles draw a
        ' straight yoke edge.
        Select Case udtStyle.YokeStyle
            Case Is = CAVYokeStyle.DEEP
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = dpCbYoke.Y
                AddArcBP(ArmscyeTop, dpP1, dpCbYoke)
            Case Else
                AddLineBP(dpCbYoke, ArmscyeTop)
        End Select
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)
        EmpireBackWaistline()
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts the front for a neckline yoke. The yoke line sits at the centre-front neck height
    ''' adjusted by twice BustAdj and runs straight to ArmscyeTop. The lower armhole, side seam and
    ''' waistline follow as in the armscye front.
    ''' </summary>
    Friend Sub DressNecklineYokeFront()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Dim dpCfTop As POINT2D
            Dim dpCfYoke As POINT2D
            Dim dpCfBottom As POINT2D
            dpCfTop.X = 0
            ' Neck height at the centre front: Cf 14, FNeckDepth 3 and a BustAdj of 0.25 give 14 -
            ' 3 + 0.5 = 11.5, and the yoke point shares this Y.
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = dpCfTop.Y
            ' The helper is given the neck height itself in place of a YokeDepth.
            NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, dpCfTop.Y)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            Select Case udtStyle.WaistFit
                Case Is = CAVWaistFit.EMPIRE
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            ' There is no DEEP branch in this style; the yoke edge is always straight.
            AddLineBP(dpCfYoke, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            ' As in the armscye front, gdFArmLength adds this lower arc to the gdFArmTop already
            ' held.
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > CAVStretchType.STRETCH_SLEEVES_WAIST Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)
            EmpireFrontWaistline()
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            'Add ADVU seam allowance
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of DressNecklineYokeFront. The yoke line runs straight from the centre-back
    ''' neck height to ArmscyeTop, with no bust adjustment, and only the lower armhole arc is drawn.
    ''' There is no Try block.
    ''' </summary>
    Friend Sub DressNecklineYokeBack()
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.Y = -udtSetting.Blousing
        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        If udtStyle.BWaistStyle = CAVWaistShape.STRAIGHT Then BSideWaist.Y = BackFinLength
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        Dim dpCbTop As POINT2D
        Dim dpCbBottom As POINT2D
        Dim dpCbYoke As POINT2D
        dpCbTop.X = -gdBodyWidth
        ' Centre-back neck height: Cb 16 and BNeckDepth 1 give 15, which the yoke point shares.
        dpCbTop.Y = udtMeas.Cb - udtSetting.BNeckDepth
        dpCbBottom.X = -gdBodyWidth
        dpCbBottom.Y = BackFinLength - udtSetting.CbExtension
        dpCbYoke.X = -gdBodyWidth
        dpCbYoke.Y = dpCbTop.Y
        GetExtensions(FExtension, BExtension)
        NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, dpCbTop.Y)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(dpCbYoke, BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
        ' Empire backs shift and other waists rotate the points by -dAngle, as in the other backs.
        Select Case udtStyle.WaistFit
            Case Is = CAVWaistFit.EMPIRE
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        AddLineBP(dpCbYoke, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)
        EmpireBackWaistline()
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a princess-style deco front as three pieces on separate layers. The upper front on
    ''' lyUCFront runs from a yoke corner over the mid-shoulder, the armhole and the upper half of
    ''' the side seam. The centre front on lyUFront lies between the centre line and the right dart
    ''' leg, and the side front on lyUSFront between the left dart leg and the lower side seam. The
    ''' back neckline and centre back are drawn here too, and peplum lengths add the front belt.
    ''' </summary>
    Friend Sub DressDecoFront()
        Dim dpCfTop As POINT2D
        Dim dpCfYoke As POINT2D
        Dim dpCfBottom As POINT2D
        Dim dpSideSeam As POINT2D
        Dim dpSeamInt As POINT2D
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            Depth = udtMeas.Cb / 2
            ' With no seam allowance the hem allowance is zeroed, so the bottom centre point below
            ' is not shortened by it.
            If udtSetting.SeamAll = 0 Then HemAllowance = 0
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' DrawBackNeckline runs before GetEmpireFinLength and receives the dress back length;
            ' DrawCenterBack runs after it and receives the empire length.
            DrawBackNeckline(BackFinLength, lyUBack, colUBack)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawCenterBack(BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' The dart legs are copied from the global empire dart points; they bound the centre
            ' and side front pieces.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            DecoYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)
            ' The deco yoke height is 5 less than the neck height, so Cf 14 and FNeckDepth 3 give
            ' 6.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - 5
            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance
            dpCfYoke.X = 0
            dpCfYoke.Y = YokeDepth
            Dim dpYokeCorner As POINT2D
            ' The yoke corner is 2 from the centre line in X and 2 past YokeDepth in Y; the three
            ' seams of the upper front start there.
            dpYokeCorner.X = -2
            dpYokeCorner.Y = YokeDepth + 2
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)
            ' ShoulderPt is wrapped in parentheses, which in VB passes a copy of it, so LocateMid
            ' can only write MidShlth.
            LocateMid(NeckPt, (ShoulderPt), MidShlth)
            AddLineBP(dpYokeCorner, MidShlth)
            AddLineBP(MidShlth, ShoulderPt)
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > CAVStretchType.STRETCH_SLEEVES_WAIST Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If
            ' dpSideSeam is half the side-seam length from the arm depth toward the side waist;
            ' the upper front ends there and the side front continues down to the waist.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength / 2, dpSideSeam)
            AddLineBP(dpYokeCorner, dpSideSeam)
            AddLineBP(FArmDepth, dpSideSeam)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' dpSeamInt is where the line through WaistRightDart and FUDartPoint meets the
            ' corner-to-side-seam line; all three pieces have it on their edges.
            FindInt(WaistRightDart, FUDartPoint, dpYokeCorner, dpSideSeam, dpSeamInt)
            ' The full centre-front line is drawn first and its handle, taken from
            ' gActiveCAD.Last, is passed to SetMirrorLineXData.
            DrawCF(dpCfYoke, dpCfBottom)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            ' With seam allowance, the first SeamAll of the yoke edge from the centre is drawn as
            ' centre-front line and the rest as a plain line. Short centre-front segments of
            ' SeamAll + 0.25 at the yoke and SeamAll at the bottom are added, so 0.625 gives 0.875
            ' and 0.625.
            If udtSetting.SeamAll > 0 Then
                Locate(dpCfYoke, dpYokeCorner, udtSetting.SeamAll, P0)
                AddLineBP(P0, dpYokeCorner)
                DrawCF(dpCfYoke, P0)
                dpP0.X = dpCfYoke.X
                dpP0.Y = dpCfYoke.Y + (udtSetting.SeamAll + 0.25)
                DrawCF(dpCfYoke, dpP0)
                dpP0.X = dpCfBottom.X
                dpP0.Y = dpCfBottom.Y - udtSetting.SeamAll
                DrawCF(dpCfBottom, dpP0)
            Else
                AddLineBP(dpCfYoke, dpYokeCorner)
            End If
            ' The corner-to-dpSeamInt-to-dart-point seam and the right dart leg close the centre
            ' front piece.
            AddLineBP(dpYokeCorner, dpSeamInt)
            AddLineBP(dpSeamInt, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            ' The seam from dpSeamInt to the dart point is drawn again on the side front layer so
            ' that both pieces carry that edge.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(dpSeamInt, FUDartPoint)
            AddLineBP(WaistLeftDart, FUDartPoint)
            AddLineBP(dpSideSeam, dpSeamInt)
            ' Empire waists align the side waist with the arm depth's X before the lower side seam
            ' is drawn.
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            AddLineBP(FSideWaist, dpSideSeam)
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' The waistline helper receives both dart legs, which the centre and side front pieces
            ' use as their ends.
            EmpirePrincessFrontWaistline(WaistLeftDart, WaistRightDart)
            ' Each piece gets its own label on its own layer: the centre front at Depth, the upper
            ' front 1 past dpSeamInt in Y, and the side front 1 short of dpSideSeam in Y.
            dpP0.X = dpSeamInt.X + 1
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = dpSeamInt.Y + 1
            gsPieceName = "Upper Front"
            DrawText(dpP0, lyUCFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = dpSideSeam.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)
            'Add ADVU seam allowance
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            ' Seam allowance is added to each of the three layers separately.
            If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            ' The upper front is moved by (-4, 4); the side front by an offset that
            ' GetSeparatePiecesFrontOffset writes into dpP0 first.
            dpP0.X = -4
            dpP0.Y = 4
            SeparatePieces(lyUCFront, dpP0)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
            If udtStyle.ULength = CAVUlength.PEPLUM Then BeltFront()
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drafts the front for a chest yoke. The yoke seam meets the side seam FYokeDepth along from
    ''' the arm depth, so the whole armhole goes to the yoke. This piece is outlined only by the
    ''' yoke line, the side seam, the centre front and the waist. Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressChestYokeFront()
        Dim dpYokeSide As POINT2D

        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            Depth = udtMeas.Cb / 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' Stores the CalcAngle result for the dart point and the two side dart ends.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The arm depth moves by twice BustAdj in Y before the armhole and yoke points are
            ' derived from it; a BustAdj of 0.25 adds 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' dpYokeSide lies FYokeDepth along the side seam from the arm depth toward the side
            ' waist, and the centre yoke point takes its Y so that the yoke line starts level.
            Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, dpYokeSide)
            Dim dpCfTop As POINT2D
            Dim dpCfYoke As POINT2D
            Dim dpCfBottom As POINT2D
            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = dpYokeSide.Y
            ChestYokeFront(ShoulderPt, dpYokeSide, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)
            ' YokeSsLength keeps the length of side seam that goes to the yoke, measured before
            ' the gathers shift dpYokeSide.
            YokeSsLength = LINELENGTH(FArmDepth, dpYokeSide)
            ' The gathers move only the yoke's side point; an empire side waist follows it further
            ' down.
            dpYokeSide.X = dpYokeSide.X - udtSetting.YokeGathers
            ' DEEP_HIGH and DEEP_LOW move the centre point by another FYokeDepth in Y, so a side Y
            ' of 10 with FYokeDepth 2 gives 8.
            Select Case udtStyle.YokeStyle
                Case CAVYokeStyle.DEEP_HIGH, CAVYokeStyle.DEEP_LOW
                    dpCfYoke.Y = dpYokeSide.Y - udtSetting.FYokeDepth
            End Select
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' Only DEEP_HIGH curves the yoke edge, through a point 0.25 off the centre line;
            ' DEEP_LOW stays straight.
            Select Case udtStyle.YokeStyle
                Case CAVYokeStyle.DEEP_HIGH
                    dpP1.X = -0.25
                    dpP1.Y = dpCfYoke.Y
                    AddArcBP(dpYokeSide, dpP1, dpCfYoke)
                Case Else
                    AddLineBP(dpCfYoke, dpYokeSide)
            End Select
            ' Still measured to the arm depth, so the stored length includes the part of the side
            ' seam that went to the yoke.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtSetting.StretchType > CAVStretchType.STRETCH_SLEEVES_WAIST Then
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                DrawDOGS(dpP0, dpP1)
            End If
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = dpYokeSide.X
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, dpYokeSide)
            EmpireFrontWaistline()
            ' The label sits at X -5 on the yoke line.
            dpP0.X = -5
            dpP0.Y = dpCfYoke.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of the chest yoke. The yoke side point is BYokeDepth along the back side
    ''' seam, and the piece is outlined by the yoke line, side seam, centre back and waist. No
    ''' armhole is drawn here, and there is no Try block.
    ''' </summary>
    Friend Sub DressChestYokeBack()
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        ' Runs after ArmscyeTop is set, so ArmscyeTop uses the arm depth placed above;
        ' CalcBackArmDepth receives the front side-seam length.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        GetExtensions(FExtension, BExtension)
        Dim dpCbTop As POINT2D
        Dim dpCbBottom As POINT2D
        Dim dpCbYoke As POINT2D
        Dim dpYokeSide As POINT2D
        ' The back yoke side point is BYokeDepth along the line from the arm depth toward the side
        ' waist, and the centre-back yoke point takes its Y.
        Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, dpYokeSide)
        dpCbTop.X = -gdBodyWidth
        dpCbTop.Y = YokeDepth
        dpCbBottom.X = -gdBodyWidth
        dpCbBottom.Y = BackFinLength - udtSetting.CbExtension
        dpCbYoke.X = -gdBodyWidth
        dpCbYoke.Y = dpYokeSide.Y
        ChestYokeBack(BNeckPt, ShoulderPt, dpYokeSide, UArmMid, ArmscyeTop, BArmDepth)
        YokeSsLength = LINELENGTH(BArmDepth, dpYokeSide)
        ' The gathers push the yoke side point away from the centre back by +YokeGathers.
        dpYokeSide.X = dpYokeSide.X + udtSetting.YokeGathers

        Select Case udtStyle.YokeStyle
            Case CAVYokeStyle.DEEP_HIGH, CAVYokeStyle.DEEP_LOW
                dpCbYoke.Y = dpYokeSide.Y - udtSetting.BYokeDepth
        End Select
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(dpCbYoke, BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
        ' STRAIGHT and every style other than DEEP draw a straight yoke edge; DEEP arcs through a
        ' point 0.25 in from the centre back.
        Select Case udtStyle.YokeStyle
            Case Is = CAVYokeStyle.STRAIGHT
                AddLineBP(dpCbYoke, dpYokeSide)
            Case Is = CAVYokeStyle.DEEP
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = dpCbYoke.Y
                AddArcBP(dpCbYoke, dpP1, dpYokeSide)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = dpYokeSide.Y
                AddLineBP(dpCbYoke, dpYokeSide)
        End Select
        If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then BSideWaist.X = dpYokeSide.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, dpYokeSide)
        EmpireBackWaistline()
        dpP0.X = -(gdBodyWidth - 2)
        ' The label sits 2 in from the centre back and 1 less in Y than the yoke line.
        dpP0.Y = dpCbYoke.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a front with a neckline yoke and no side bust dart. The arm depth comes from the
    ''' chest and hip widths, not from CalcSheathSideBustDart. Peplum lengths get a straight waist,
    ''' optional peplum darts and a front belt; other lengths use the empire darts and waistline.
    ''' Errors go to GeneralError.
    ''' </summary>
    Friend Sub DressNoDartNeckYokeFront()
        Dim dpCfTop As POINT2D
        Dim dpCfYoke As POINT2D
        Dim dpCfBottom As POINT2D
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' Depth ends up at Cb / 2 - 0.625 whatever Cf is: Cf 15 gives 10, Cb 16 gives CbWaist
            ' 10 + 1 - 8 = 3, and 10 - (3 - 0.375) = 7.375.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            ' FArmDepth is placed Armdrop along the line from (-FChest, Depth) toward (-FHip,
            ' FrontFinLength), so it follows the slope from chest to hip.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' Peplum: the side waist is 0.75 inside the hip width (FHip 10 gives X -9.25), and the
            ' dart legs sit half the dart width either side of the dart point (X -3.5 with width 1
            ' gives -4 and -3). All three are placed along their lines with FrontFinLength. The
            ' dart legs always end at Y FrontFinLength, the side waist only for a straight waist.
            Select Case udtStyle.ULength
                Case Is = CAVUlength.PEPLUM
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0
                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    If udtStyle.FWaistStyle = CAVWaistShape.STRAIGHT Then FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                ' Other lengths use the empire darts with SideBottom as it stands, because this
                ' procedure never calls CalcSheathSideBustDart.
                Case Else
                    udtStyle.BeltedFront = False
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
                    FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            End Select
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = dpCfTop.Y
            ' Same yoke helper and centre height as DressNecklineYokeFront.
            NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, dpCfTop.Y)
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' Empire waists shift ArmscyeTop and FArmDepth sideways; other waists rotate them
            ' about FSideWaist and recompute ArmscyeTop.Y.
            Select Case udtStyle.WaistFit
                Case Is = CAVWaistFit.EMPIRE
                    ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            AddLineBP(dpCfYoke, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            ' As in the neckline front, the total adds this lower arc to the gdFArmTop already
            ' held.
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)
            ' A peplum waist is a straight line from the centre front at the side waist's Y. With
            ' torso darts PeplumFrontWaistDarts takes over; without them gdEmpireFWaistLength is
            ' that line's length. The waist length globals take FWaist either way.
            Select Case udtStyle.ULength
                Case Is = CAVUlength.PEPLUM
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                    End If
                    gdFWaistLength = FWaist
                    gdFStWaistLen = gdFWaistLength
                Case Else
                    EmpireFrontWaistline()
            End Select
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            ' The belt is drawn after the seam allowance, and BeltedFront and the waist length
            ' globals are set again just before BeltFront runs.
            If udtStyle.ULength = CAVUlength.PEPLUM Then
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront()
            Else
                udtStyle.BeltedFront = False
            End If
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of DressNoDartNeckYokeFront. It recomputes the neckline points with the
    ''' BustAdj left by the last front call. Peplum lengths get a belted back with a straight side
    ''' waist; other lengths get the empire back darts. The yoke back is then drawn like
    ''' DressNecklineYokeBack, and peplum lengths add the back belt. There is no Try block.
    ''' </summary>
    Friend Sub DressNoDartNeckYokeBack()
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Select Case udtStyle.ULength
            Case Is = CAVUlength.PEPLUM
                udtStyle.BeltedBack = True
                ' The peplum side waist is 0.75 inside the back hip width measured from the centre
                ' back: gdBodyWidth 20 and BHip 10 give X -10.75.
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                If udtStyle.BWaistStyle = CAVWaistShape.STRAIGHT Then BSideWaist.Y = BackFinLength
                If udtStyle.BeltedBack Or udtStyle.ULength = CAVUlength.PEPLUM Or udtStyle.ULength = CAVUlength.CUT_PEPLUM Then
                    Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                    Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
                End If
                ' The arm depth is reset and then placed from the side waist with the front
                ' side-seam length.
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case Else
                udtStyle.BeltedBack = False
                CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
                BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
                BArmDepth.X = -(gdBodyWidth - BChest)
                BArmDepth.Y = Depth
                ' Empire waists align the side waist with the arm depth and store that X in
                ' gdpBSideWaist before the arm depth is placed.
                If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then
                    BSideWaist.X = BArmDepth.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        End Select

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        Select Case udtStyle.YokeStyle
            Case Is = CAVYokeStyle.PILLOW_TOP
                YokeDepth = ArmscyeTop.Y
            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select
        Dim dpCbTop As POINT2D
        Dim dpCbBottom As POINT2D
        Dim dpCbYoke As POINT2D
        dpCbTop.X = -gdBodyWidth
        ' The yoke line sits at the centre-back neck height, Cb less BNeckDepth.
        dpCbTop.Y = udtMeas.Cb - udtSetting.BNeckDepth
        dpCbBottom.X = -gdBodyWidth
        dpCbBottom.Y = BackFinLength - udtSetting.CbExtension
        dpCbYoke.X = -gdBodyWidth
        dpCbYoke.Y = dpCbTop.Y
        GetExtensions(FExtension, BExtension)
        NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, dpCbTop.Y)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(dpCbYoke, BackFinLength, HemAllowance, BExtension, lyUBack, colUBack)
        ' Empire backs shift the points sideways and reset the arm depth's Y; other waists rotate
        ' them by -dAngle about the side waist.
        Select Case udtStyle.WaistFit
            Case Is = CAVWaistFit.EMPIRE
                ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
                BArmDepth.Y = Depth
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select

        AddLineBP(dpCbYoke, ArmscyeTop)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        ' As in the other neckline backs, the total adds this lower arc to the gdBArmTop already
        ' held.
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then BSideWaist.X = BArmDepth.X
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        AddLineBP(BSideWaist, BArmDepth)
        ' A peplum back waist is a straight line from the centre back at the side waist's Y, with
        ' peplum darts when NumBTorsoDarts is positive; the waist length globals take BWaist.
        Select Case udtStyle.ULength
            Case Is = CAVUlength.PEPLUM
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideWaist.Y
                AddLineBP(dpP0, BSideWaist)
                If udtStyle.NumBTorsoDarts > 0 Then
                    PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
                Else
                    gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist)
                End If
                gdBWaistLength = BWaist
                gdBStWaistLen = gdBWaistLength
            Case Else
                EmpireBackWaistline()
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, lyUBack)
        If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
        ' The belt is added after the seam allowance and before the back layer is moved aside.
        If udtStyle.ULength = CAVUlength.PEPLUM Then BeltBack()
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Drafts a front with a tuxedo yoke that starts partway along the shoulder. dpShldYoke splits
    ''' the shoulder, and the yoke edge runs from there to the centre front at FYokeDepth. The body
    ''' keeps the outer shoulder, the full armhole, the side seam and the waist. Arm depth and
    ''' peplum handling match DressNoDartNeckYokeFront, and errors go to GeneralError.
    ''' </summary>
    Friend Sub DressTuxedoYoke()
        Dim dpShldYoke As Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            Select Case udtStyle.ULength
                Case Is = CAVUlength.PEPLUM
                    udtStyle.BeltedFront = True
                    FSideWaist.X = -(FHip - 0.75)
                    FSideWaist.Y = 0
                    FWDart = GetFrontDartWidth(FWaist, FHip)
                    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                    WaistLeftDart.Y = 0
                    WaistRightDart.X = FUDartPoint.X + FWDart / 2
                    WaistRightDart.Y = 0
                    Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                    Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
                    Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    If udtStyle.FWaistStyle = CAVWaistShape.STRAIGHT Then FSideWaist.Y = FrontFinLength
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.Y = FrontFinLength
                Case Else
                    udtStyle.BeltedFront = False
                    CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
                    GetEmpireFinLength(FrontFinLength, BackFinLength)
                    FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            End Select
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' dpShldYoke is half the shoulder length plus ShoulderDartPos from the neck point
            ' along the shoulder; a 5 shoulder with a position of 0.5 puts it 3 from the neck.
            LegLength = gdFShLth / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, dpShldYoke)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' Here the yoke height is the FYokeDepth setting itself, not an offset from Cf.
            YokeDepth = udtSetting.FYokeDepth
            ' The tuxedo yoke helper needs only the neck point and the split point.
            TuxedoYokeFront(NeckPt, dpShldYoke, BustAdj, YokeDepth)
            Dim dpCfTop As POINT2D
            Dim dpCfYoke As POINT2D
            Dim dpCfBottom As POINT2D
            dpCfTop.X = 0
            dpCfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
            dpCfBottom.X = 0
            dpCfBottom.Y = FrontFinLength - udtSetting.CfExtension
            dpCfYoke.X = 0
            dpCfYoke.Y = YokeDepth
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(dpCfYoke, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)
            ' Gathers move the shoulder and armhole points as in the shoulder-yoke front, but
            ' dpShldYoke stays where it is, so the outer shoulder line below runs from the moved
            ' ShoulderPt to the fixed split point.
            Select Case udtStyle.WaistFit
                Case Is = CAVWaistFit.EMPIRE
                    If udtSetting.YokeGathers <> 0 Then
                        ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
                        UArmMid.X = UArmMid.X - udtSetting.YokeGathers
                        ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
                        FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                    End If
                Case Else
                    If udtSetting.YokeGathers <> 0 Then
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If
            End Select
            'Draw tuxedo yoke
            AddLineBP(ShoulderPt, dpShldYoke)
            ' DEEP: dpP0 is 1 toward the centre from dpShldYoke at yoke height, and LegLength is
            ' its distance to (0, YokeDepth). P0 is that far from dpP0 toward dpShldYoke, and an
            ' arc through (-0.25, YokeDepth) joins the centre to P0. With dpShldYoke.X -3, dpP0.X
            ' is -2 and LegLength is 2.
            Select Case udtStyle.YokeStyle
                Case CAVYokeStyle.DEEP
                    dpP0.X = dpShldYoke.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth

                    LegLength = LINELENGTH(dpP0, dpP1)
                    Locate(dpP0, dpShldYoke, LegLength, P0)
                    AddLineBP(P0, dpShldYoke)
                    dpP2.X = -0.25
                    dpP2.Y = YokeDepth
                    AddArcBP(dpP1, dpP2, P0)
                ' STRAIGHT runs one line from the centre at yoke height to dpShldYoke. Other
                ' styles turn a corner 1 toward the centre at yoke height and then run level to
                ' the centre.
                Case CAVYokeStyle.STRAIGHT
                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    AddLineBP(dpP0, dpShldYoke)
                Case Else
                    dpP0.X = dpShldYoke.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    AddLineBP(dpP0, dpShldYoke)
                    AddLineBP(dpP0, dpP1)
            End Select
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y
            ' The full armhole is drawn on this piece, so both arc lengths are computed here.
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            If udtStyle.WaistFit = CAVWaistFit.EMPIRE Then FSideWaist.X = FArmDepth.X
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            AddLineBP(FSideWaist, FArmDepth)
            ' Peplum waist: with torso darts, gdEmpireFWaistLength is the straight waist only when
            ' belted. Without darts it is always that length, and gdFWaistLength is FWaist when
            ' belted or else the line's length.
            Select Case udtStyle.ULength
                Case Is = CAVUlength.PEPLUM
                    dpP0.X = 0
                    dpP0.Y = FSideWaist.Y
                    AddLineBP(dpP0, FSideWaist)
                    If udtStyle.NumFTorsoDarts > 0 Then
                        PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
                        If udtStyle.BeltedFront Then gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        gdFWaistLength = FWaist
                    Else
                        gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        If udtStyle.BeltedFront Then
                            gdFWaistLength = FWaist
                        Else
                            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
                        End If
                    End If
                    gdFStWaistLen = gdFWaistLength
                Case Else
                    EmpireFrontWaistline()
            End Select
            ' The label sits 3 in from the arm depth at Depth.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            ' gdFWaistLength is set to FWaist before BeltFront runs, whatever the peplum branch
            ' above chose.
            If udtStyle.ULength = CAVUlength.PEPLUM Then
                udtStyle.BeltedFront = True
                gdFWaistLength = FWaist
                gdFStWaistLen = gdFWaistLength
                BeltFront()
            Else
                udtStyle.BeltedFront = False
            End If
        Catch ex As Exception
            Dim Message As String
            Message = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Message, ex)
        End Try
    End Sub
End Module
