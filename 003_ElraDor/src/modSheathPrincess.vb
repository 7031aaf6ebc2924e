' Draws princess-seamed sheath bodice pieces for a family of styles, mostly as a Friend front
' routine paired with a matching back routine, and adds their skirt sections unless the garment is
' a jumpsuit. Each routine refills the module's shared point and measurement fields from the Get
' and Calc helpers. It then places landmarks on a grid where the waist is Y = 0, centre front is X
' = 0 and centre back is X = -gdBodyWidth, and draws lines and arcs on one layer per piece,
' switching layer and colour before each neighbouring piece. Front routines store
' gdFSideseamLength and gdFShLth, and the back routines read them to size their side seam and
' shoulder, so a front should be drawn before its back. Every routine ends by adding seam
' allowances per layer when allowed and moving the extra layers apart with SeparatePieces. The
' ruched side front starts a chain: it calls the side back, which calls the side panel, passing
' armhole points along.
Imports CADEngineCameo.NET
Module modSheathPrincess

    ''' <summary>
    ''' Used only by the ruched inset front. There its X starts at -FHip and its Y is the hem level,
    ''' which the side-seam branch compares with the hip line at -HipDepth.
    ''' </summary>
    Private FSideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private BArmscyeTop As modStructures.Point2d
    ''' <summary>
    ''' SideFrontFinLength and SideBackFinLength are filled by every GetSkirtFinLength call,
    ''' together with FrontFinLength, BackFinLength and HemAllowance.
    ''' </summary>
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BLDartPoint As modStructures.Point2d

    ''' <summary>
    ''' Front upper dart point from GetFrontDartPoint. It is the apex where the two princess-seam
    ''' legs meet, the pivot for every LinePt rotation, and the centre about which the waist legs
    ''' are split.
    ''' </summary>
    Private FUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Both start at 0 and are overwritten by GetExtensions in the ruched inset back and the
    ''' bandeau front. The back value is passed to DrawAlternateCenterBack.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    ''' <summary>
    ''' Back underarm point. X is measured BChest in from centre back at -gdBodyWidth, and Y starts
    ''' at Depth before CalcBackArmDepth or Locate adjusts it to match the front side seam. The
    ''' ruched side panel later shifts its X.
    ''' </summary>
    Private BArmDepth As modStructures.Point2d
    Private NeckInt1 As modStructures.Point2d
    Private NeckInt2 As modStructures.Point2d
    Private OldShoulderPt As modStructures.Point2d
    Private BackFinLength As Double
    ''' <summary>
    ''' Back upper dart point from GetBackDartPoint. Both back waist legs are split about its X, and
    ''' the back princess seam ends here.
    ''' </summary>
    Private BUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Upper armhole control point, 1/8 off the shoulder point horizontally and 0.75 below it. The
    ''' sign of the 1/8 flips between front and back because the two sides of the grid run in
    ''' opposite directions.
    ''' </summary>
    Private UarmMid As modStructures.Point2d
    ''' <summary>
    ''' Where the princess seam meets the armhole. Its Y is halfway between the shoulder and the
    ''' underarm plus the chest-level setting: shoulder Y 16, underarm Y 8 and level 0.5 give 16 - 4
    ''' + 0.5 = 12.5.
    ''' </summary>
    Private ArmscyeTop As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BNeckPt As modStructures.Point2d
    Private MidFStyleline As modStructures.Point2d
    Private MidBStyleline As modStructures.Point2d
    Private MidBWaist As modStructures.Point2d
    Private MidFWaist As modStructures.Point2d
    Private MidWaist As modStructures.Point2d
    Private MidSideTop As modStructures.Point2d
    Private MidSideBottom As modStructures.Point2d
    Private DartPt As modStructures.Point2d
    ''' <summary>
    ''' Angle at FUDartPoint between SideTop and SideBottom, taken from CalcSheathSideBustDart.
    ''' Points on the side-front side of the seam are passed through LinePt with this angle.
    ''' </summary>
    Private SideDartAngle As Double
    ''' <summary>
    ''' Front underarm point. CalcSheathSideBustDart supplies it, each front routine raises it by
    ''' twice BustAdj, and most routines then turn it about FUDartPoint. The ruched side panel reads
    ''' the value the ruched side front left here.
    ''' </summary>
    Private FArmDepth As modStructures.Point2d
    ''' <summary>
    ''' Copy of ArmscyeTop produced by LinePt with SideDartAngle. The side-front half of an armscye
    ''' seam starts from it, while the Front half keeps the unturned ArmscyeTop.
    ''' </summary>
    Private ArmscyeBottom As modStructures.Point2d
    ''' <summary>
    ''' ShoulderRight lies on the shoulder line for the Front piece, and ShoulderLeft is its turned
    ''' counterpart for the side front. The bandeau routines reuse both as the top of the band seam.
    ''' </summary>
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    ''' <summary>
    ''' Waist ends of the princess seam, both on Y = 0 and split evenly about the dart point's X.
    ''' The right leg always has the larger X, which puts it toward centre front on the front pieces
    ''' and toward the side on the back pieces.
    ''' </summary>
    Private WaistRightDart As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    ''' <summary>
    ''' Back side-waist point from GetBackSideWaist. The bandeau back instead computes it from BHip
    ''' or BWaist.
    ''' </summary>
    Private BSideWaist As modStructures.Point2d
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    ''' <summary>
    ''' The panel routines halve this value and the inset panel front sets it to 0.
    ''' </summary>
    Private FWDart As Double ' front and back
    Private BWDart As Double
    ''' <summary>
    ''' Filled by BustCupAdjustment. Twice its value is added to the front underarm height and is
    ''' passed on to the neckline helpers.
    ''' </summary>
    Private BustAdj As Double
    Private FHip As Double
    Private BWaist As Double
    Private BHip As Double
    ''' <summary>
    ''' Scratch points for notch directions, grainline ends, text positions, arc control points and
    ''' SeparatePieces offsets. They are overwritten freely, so none keeps a value from one step to
    ''' the next.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Filled by GetChest. The ruched side routines overwrite the quarter value with the larger of
    ''' hip and chest circumference plus ease, divided by 4.
    ''' </summary>
    Private FChest As Double
    Private Cwd As Double  ' distance of Dart from centerline
    Private HemAllowance As Double
    ''' <summary>
    ''' Half of the Cb measurement in most routines. The ruched side front instead uses Cf - Cb/3 -
    ''' 1.75.
    ''' </summary>
    Private Depth As Double
    Private BChest As Double
    Private FWaist As Double
    Private FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Scratch distance. It holds a segment length before LinePt or Locate, and a hem width in the
    ''' ruched side panel.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' P0 to P2 hold seam marks and the arc points for the rounded bust seam. They are measured 2
    ''' and 1.75 units from FUDartPoint along a seam leg.
    ''' </summary>
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    ''' <summary>
    ''' Hem level on the Y axis, on the same scale as the hip line at -HipDepth. The ruched side
    ''' panel overwrites it when ruching is on.
    ''' </summary>
    Private FrontFinLength As Double

    ''' <summary>
    ''' Used by the three-piece panel routines. They add a second seam 3 units toward the side from
    ''' the main dart, each with its own waist legs and upper point.
    ''' </summary>
    Private SideFUDartPoint As modStructures.Point2d
    Private SideBUDartPoint As modStructures.Point2d
    Private SideWaistRightDart As modStructures.Point2d
    Private SideWaistLeftDart As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    Private Int1 As modStructures.Point2d

    ''' <summary>
    ''' Draws the Front and Side Front for a princess seam that runs from the armhole through the
    ''' bust point to the waist. It rotates the side-front armhole points about FUDartPoint by the
    ''' side-bust dart angle, so the seam absorbs that dart. It also stores the front shoulder
    ''' length and side seam length that the back routines read.
    ''' </summary>
    Friend Sub SheathArmscyePrincessFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' Hem levels and allowance must be current before DrawNecklineFront and the grainlines
            ' use FrontFinLength.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            ' The waist legs sit FWDart/2 either side of the dart point: dart X -3.5 and width 1
            ' put them at -3.0 and -4.0.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The angle is taken before FArmDepth is raised, so the raise does not change the
            ' amount turned.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' This raise comes before ArmscyeTop.Y is derived from FArmDepth and before FArmDepth
            ' is turned, so both use the raised height.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            ' With WaistFit 3 the side waist takes the underarm X, so the side seam drawn later is
            ' vertical.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            ' This call fills gdpFNeckPt and gdpFShldPt, which are read right after it, so the
            ' order must not change.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            ' A positive shoulder-length setting raises the shoulder 1/4 and passes the negated
            ' setting to Locate to move the shoulder along the neck line. gdFShLth keeps the
            ' result for the back routines.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ' The shoulder X shifted 1/8 + 1/4 = 0.375, minus the chest-width setting, sets how
            ' far in the seam meets the armhole.
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            ' The Front shoulder point sits at half the shoulder length plus the dart-position
            ' setting: length 5 and setting 0.5 put it 3 units from the neck.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Each point is passed to LinePt with its own distance from FUDartPoint and
            ' SideDartAngle. LArmMid and FArmDepth are replaced in place, while ArmscyeTop is kept
            ' and its turned copy goes to ArmscyeBottom.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' In this style the whole shoulder and upper armhole stay on the Front piece, and only
            ' the lower armhole goes to the side front.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            ' The Front half of the seam is two straight lines meeting at the bust point. Its
            ' waist notch points 1/4 toward centre front.
            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            ' Marks sit 2 units from the apex along each leg. The side front uses the same
            ' distances on its own legs, so the marks line up when the seams are joined.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Everything from here to the next SetLayer belongs to the Side Front.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            ' P2 lies 1.75 along the waist leg. The arc from P0 through P2 to P1 rounds off the
            ' apex of the side-front seam instead of leaving a point.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The grainline runs 3 units toward centre front from the underarm and stops 3 units
            ' before the hem level.
            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' This repeats the earlier WaistFit check because FArmDepth has since been turned, so
            ' the side waist follows the new underarm X.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            ' The back routines pass this length to CalcBackArmDepth so the back side seam can
            ' match the front.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' A jumpsuit gets no skirt here. Otherwise the skirt continues both seam legs from the
            ' waist points, using FHip.
            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If
            ' "Front" goes through DrawStyleText and the side piece through plain DrawText. Each
            ' label is about 1 unit below the underarm level.
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            ' Allowances are added per layer, only when the garment is not a jumpsuit and SeamAll
            ' is positive.
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If

            ' The offset is applied to the side-front layer only, and the Front layer is not
            ' passed to SeparatePieces.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            ' Any exception stops drawing at that step and is passed to GeneralError with this
            ' method's name, taken by reflection.
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back and Side Back for the armscye princess seam, which curves from the armhole
    ''' into the back dart point. This routine has no Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub SheathArmscyePrincessBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Chest, waist and hip are fetched first because GetBackSideWaist takes them as inputs.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        Cwd = udtSetting.BTorsoDartPosition
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Measured from centre back: gdBodyWidth 20 and BChest 9.5 give X = -10.5.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Layer and colour are set again after DrawNecklineBack, so the following geometry goes to
        ' the back layer whatever that call left active.
        DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ' WaistLeftDart, with the smaller X, lies toward centre back and belongs to the Back
        ' piece.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y

        DrawBackShoulderLine(NeckPt, ShoulderPt)
        ' BArmDepth is adjusted using the front side-seam length. Its X is then reset 1/4 wider
        ' than the first value: gdBodyWidth 20 and BChest 9.5 give -10.25.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        BArmDepth.X = -(gdBodyWidth - (BChest + 1 / 4))
        ' The offsets mirror the front ones (-1/8, -0.25, +BChestWidth) because the back grows
        ' toward larger X from centre back.
        UarmMid.X = ShoulderPt.X - (1 / 8)
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' The arc control sits 0.1 to the side and 1/4 above the dart point. The same three points
        ' are used again on the Side Back so both pieces get the same curve.
        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - (1 / 4) : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The lower armhole starts at the seam top, so the Side Back carries the armhole below
        ' ArmscyeTop.
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        dpP1.X = BUDartPoint.X + 0.1 : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline runs 4 units toward centre back from the underarm.
        dpP0.X = BArmDepth.X - 4 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 4 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        ' "Back" is placed 1 unit in from centre back at Depth, and "Side Back" beside the dart
        ' point.
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If

        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' The side back takes the offset and records its X in gdSideBackXOffset. The Back is then
        ' moved 3 units less, with Y 0, and its X goes to gdBackXOffset; an offset of 30 gives 30
        ' and 27.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3 : dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the Front and Side Front for a princess seam that runs from the shoulder through the
    ''' bust point. The armhole points and the shoulder point are turned about FUDartPoint so the
    ''' whole armhole belongs to the side front.
    ''' </summary>
    Friend Sub SheathShoulderPrincessFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            ' As in the armscye style, gdpFNeckPt and gdpFShldPt are only valid after this call.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' The first three turns match the armscye style. Copying ArmscyeBottom into ArmscyeTop
            ' must come after the first turn, and then both arguments of DrawFrontArmhole name the
            ' turned point.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            ' UarmMid and ShoulderPt are replaced by their turned copies. ShoulderRight keeps its
            ' place for the Front piece, and its turned copy becomes ShoulderLeft.
            LegLength = LINELENGTH(FUDartPoint, UarmMid) : LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt) : LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight) : LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' The Front outline runs neck to seam top on the shoulder, then down through the bust
            ' point to the waist leg.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            ' Marks 2 units along each leg, matching those on the side front.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The Side Front gets the outer part of the shoulder and the full armhole, both built
            ' from turned points.
            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' As in the armscye front, the apex of the side-front seam is rounded by an arc
            ' through the point 1.75 along the waist leg.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            ' Stored for the back routines' CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If
            ' All further steps (labels, seams, skirt and separation) follow the same pattern as
            ' the armscye front.
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back and Side Back for the shoulder princess seam. CalcBackShoulderDarts supplies
    ''' the split points on the back shoulder, and the seam curves from there into the back dart
    ''' point.
    ''' </summary>
    Friend Sub SheathShoulderPrincessBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ' Depth is set before the helper calls here. No helper in this routine reads it before it
        ' is used for BArmDepth.
        Depth = udtMeas.Cb / 2
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Cwd = udtSetting.BTorsoDartPosition
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth

        DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0
        ' BArmDepth is adjusted to the front side-seam length before the armhole points are
        ' derived from it.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' The back shoulder points are copied only after CalcBackShoulderDarts has run.
        CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y

        UarmMid.X = ShoulderPt.X - 1 / 8 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4

        ' The Back piece keeps the shoulder from the neck to gdpLeftBackDt, then a line joins
        ' gdpBShoulderDtPt to it.
        AddLineBP(BNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        ' Unlike the armscye back, the arc control sits straight above the dart point by 1/4, with
        ' no sideways offset.
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4 : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The Side Back mirrors the Back, taking the shoulder from gdpRightBackDt out to the
        ' shoulder point plus the full armhole.
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)
        ' The grainline runs 3 units toward centre back from the underarm.
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' Separation works as in the armscye back: the side back at the offset, and the Back 3
        ' units less.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the Front and Side Front for a princess seam that rises from the bust point into the
    ''' neckline. CalcUpperFrontDarts does all the turning in one call, and the seam tops are read
    ''' from gdpNeckBottom and gdpNeckTop.
    ''' </summary>
    Friend Sub SheathNecklinePrincessFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            ' CalcUpperFrontDarts receives the upper points, FArmDepth and SideDartAngle.
            ' ShoulderRight, ShoulderLeft, ArmscyeTop and ArmscyeBottom are used after it.
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            ' The Front's half of the seam runs straight from the bust point to gdpNeckBottom and
            ' down to the waist leg.
            AddLineBP(FUDartPoint, gdpNeckBottom)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' Shoulder and armhole both sit on the Side Front in this style.
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' The side-front seam starts at gdpNeckTop and is rounded at the apex by the same
            ' P0–P2 arc as the other fronts.
            Locate(FUDartPoint, gdpNeckTop, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(gdpNeckTop, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            ' Stored for the back routines.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back and Side Back for the neckline princess seam. It runs straight from the back
    ''' dart point to gdpLeftBackDt on the Back and to gdpRightBackDt on the Side Back.
    ''' </summary>
    Friend Sub SheathNecklinePrincessBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        Cwd = udtSetting.BTorsoDartPosition
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0

        ' Both halves of the seam are straight lines here, with no arc at the dart point.
        AddLineBP(BUDartPoint, gdpLeftBackDt)
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4 : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BUDartPoint, gdpRightBackDt)
        ' The shoulder line is drawn from the global neck and shoulder points directly, before
        ' CalcBackArmDepth runs.
        DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ' The underarm is adjusted to the front side-seam length before the armhole points are
        ' derived.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 1 / 8 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4
        DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline runs 2 units toward centre back.
        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' Same separation scheme as the other two-piece backs.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws three front pieces: Front, Front Center Panel on lyUSFront and Side Front on
    ''' lyUSSFront. The first seam follows the shoulder style. A second seam runs 3 units toward the
    ''' side from the armhole to the waist, and each seam takes half the waist dart.
    ''' </summary>
    Friend Sub SheathPrincessPanelFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            FWDart = GetFrontDartWidth(FWaist, FHip)
            ' Halving splits the suppression between the two seams: a width of 2 becomes 1, so
            ' each seam's legs sit 0.5 either side of its own centre.
            FWDart = FWDart / 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = udtMeas.Cb / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            ' The second seam is centred 3 units toward the side. Its upper point is UFDartLength
            ' + 1 below FUDartPoint: dart Y 5 and length 3 give Y 1.
            SideWaistLeftDart.X = FUDartPoint.X - 3 - FWDart / 2 : SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + FWDart / 2 : SideWaistRightDart.Y = 0
            SideFUDartPoint.X = FUDartPoint.X - 3
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' The turns match the shoulder princess front, so ArmscyeBottom becomes the armhole
            ' end of the second seam.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid) : LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt) : LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight) : LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The centre panel keeps the outer shoulder and only the upper armhole, ending at the
            ' turned ArmscyeTop.
            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The centre panel's grainline runs 1/2 beyond WaistLeftDart toward the side.
            dpP0.X = WaistLeftDart.X - 1 / 2 : dpP0.Y = FArmDepth.Y
            dpP1.X = WaistLeftDart.X - 1 / 2 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' The centre panel's side edge runs from the armhole to SideFUDartPoint and down to
            ' SideWaistRightDart. The same upper line is then drawn on the Side Front layer with
            ' the other waist leg.
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistRightDart)
            FilledRectangleMarking(ArmscyeBottom)
            FilledRectangleMarking(SideFUDartPoint)
            gActiveCAD.SetLayer(-1, lyUSSFront)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            FilledRectangleMarking(SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistLeftDart)
            ' The Side Front carries the lower armhole and the side seam.
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The Side Front grainline runs 1 unit toward the side from its inner waist leg.
            dpP0.X = SideWaistLeftDart.X - 1 : dpP0.Y = FArmDepth.Y
            dpP1.X = SideWaistLeftDart.X - 1 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If giGarmentType = gtJumpsuit Then
            Else
                ' The panel skirt takes both seams' upper points and waist legs.
                DrawSheathPrincessPanelFrontSkirt(FUDartPoint, SideFUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, FSideWaist, FHip)
            End If
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = SideWaistRightDart.X + 1 / 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel" : DrawText(dpP0, lyUSFront)
            dpP0.X = FArmDepth.X + 1 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSSFront, colUSSFront, True)
            End If

            ' The centre panel takes the offset, and the side front is moved 3 units less.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
            dpP0.X = dpP0.X - 3 : SeparatePieces(lyUSSFront, dpP0)
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back, Back Center Panel and Side Back. The shoulder seam curves into the dart
    ''' point, and a second seam 3 units toward the side runs from the armhole straight to the
    ''' waist, with each seam taking half the back dart.
    ''' </summary>
    Friend Sub SheathPrincessPanelBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth

        DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        BWDart = GetBackDartWidth(BWaist, BHip)
        ' Halved as on the front: each seam's legs sit BWDart/4 either side of its centre.
        BWDart = BWDart / 2
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistLeftDart.Y = 0
        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart / 2 : SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart / 2 : SideWaistRightDart.Y = 0
        ' Unlike the front panel, the second back seam's upper point keeps the dart point's
        ' height.
        SideBUDartPoint.X = BUDartPoint.X + 3 : SideBUDartPoint.Y = BUDartPoint.Y
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 1 / 8 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ' The armhole seam top is lowered by the Armdrop setting, on top of the usual midpoint
        ' rule.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4

        AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4 : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        ' The centre panel takes only the upper armhole down to ArmscyeTop.
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        ' The centre panel's grainline runs 1 unit toward the side from WaistRightDart.
        dpP0.X = WaistRightDart.X + 1 : dpP0.Y = BArmDepth.Y
        dpP1.X = WaistRightDart.X + 1 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' The centre panel's side edge ends on SideWaistLeftDart, and the Side Back repeats the
        ' upper line but ends on SideWaistRightDart.
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        FilledCircleMarking(ArmscyeTop)

        gActiveCAD.SetLayer(-1, lyUSSBack)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        ' With WaistFit 3 the side waist is moved onto the underarm point itself and no side seam
        ' line is drawn. The skirt call then receives the underarm as the side point.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X : BSideWaist.Y = BArmDepth.Y
        Else
            AddLineBP(BArmDepth, BSideWaist)
        End If
        ' The grainline starts 2 units toward centre back and 2 units below the underarm.
        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessPanelBackSkirt(BUDartPoint, SideBUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 1 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel" : DrawText(dpP0, lyUSBack)
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSSBack, colUSSBack, True)
        End If

        ' The three layers are spaced 3 units apart: side back at the offset, centre panel 3 less,
        ' Back 6 less. gdBackXOffset keeps the last value.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUSBack, dpP0)

        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the Front and Side Front of an off-shoulder armscye princess. CalcNeckline,
    ''' CalcNeckShoulderPoints and OffShoulderFrontNeckline replace DrawNecklineFront, and
    ''' ArmscyeTop is built from gdpFShldPt before the neckline is drawn because that call needs it.
    ''' </summary>
    Friend Sub SheathOffShoulderArmscyePrincessFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' The side dart and its angle are computed before the underarm is raised, as in the
            ' other fronts.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            Depth = udtMeas.Cb / 2
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            ' These two calls set gdpFShldPt, which the next lines read.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' The 0.375 equals the 1/8 + 1/4 the other fronts add through UarmMid. The Y also adds
            ' twice BustAdj on top of the already raised FArmDepth.Y.
            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel + (BustAdj * 2)
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            ' NeckPt and ShoulderPt are read only after OffShoulderFrontNeckline has run.
            OffShoulderFrontNeckline(BustAdj, ArmscyeTop, FrontFinLength, lyUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder split uses the stored length: gdFShLth 4 and setting 0.5 put it 2.5
            ' from the neck.
            LegLength = (gdFShLth / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Only the lower armhole points are turned. The Front keeps ArmscyeTop, and the Side
            ' Front starts at ArmscyeBottom.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If
            ' The "Front" label is placed from the waist leg rather than from the shoulder.
            dpP0.X = WaistRightDart.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back and Side Back of the off-shoulder armscye princess. ArmscyeTop is computed
    ''' from gdpBShldPt before OffShoulderBackNeckline, which receives it.
    ''' </summary>
    Friend Sub SheathOffShoulderArmscyePrincessBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0
        ' Mirrors the front's 0.375. This Y uses only the midpoint between shoulder and underarm,
        ' with no chest-level term.
        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2)
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

        CalcBackShoulderDarts()
        OffShoulderBackNeckline(ArmscyeTop, BackFinLength, lyUBack, colUBack)

        AddLineBP(BUDartPoint, WaistLeftDart)
        ' The Back's arc control sits 0.25 toward centre back and 0.1 below the seam top. The Side
        ' Back uses a point 1/4 above the dart point instead, so the two curves are built
        ' differently.
        dpP1.X = ArmscyeTop.X - 0.25 : dpP1.Y = ArmscyeTop.Y - 0.1
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - (1 / 4) : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The underarm is adjusted to the front side-seam length after the neckline call, then
        ' widened 1/4 as in the armscye back.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BArmDepth.X = -(gdBodyWidth - (BChest + 1 / 4))
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        FilledCircleMarking(ArmscyeTop)
        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + (1 / 4) : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)

        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If

        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3 : dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the same three front pieces as the princess panel front, but with no waist
    ''' suppression. Both legs of each seam meet at one waist point.
    ''' </summary>
    Friend Sub SheathInsetPanelFront()
        Try
            Dim FinLengthAdj As Double = 0
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            If udtStyle.Ruching Then
                FinLengthAdj = -(udtSetting.FinLength * 2)
            Else
                FinLengthAdj = -(udtSetting.FinLength)
            End If

            Depth = udtMeas.Cb / 2
            ' A zero dart width puts WaistRightDart and WaistLeftDart both at FUDartPoint.X, and
            ' both side legs at FUDartPoint.X - 3.
            FWDart = 0
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = udtMeas.Cb / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            SideWaistLeftDart.X = FUDartPoint.X - 3 - FWDart / 2 : SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + FWDart / 2 : SideWaistRightDart.Y = 0
            SideFUDartPoint.X = FUDartPoint.X - 3
            ' The second seam's upper point sits UFDartLength + 1 below FUDartPoint, as in the
            ' panel front.
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid) : LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt) : LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight) : LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = WaistLeftDart.X - 1 / 2 : dpP0.Y = FArmDepth.Y
            dpP1.X = WaistLeftDart.X - 1 / 2 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' As in the panel front, the centre panel and the side front share the upper line of
            ' the second seam and split at the waist.
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistRightDart)
            FilledRectangleMarking(ArmscyeBottom)
            FilledRectangleMarking(SideFUDartPoint)
            gActiveCAD.SetLayer(-1, lyUSSFront)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            FilledRectangleMarking(SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistLeftDart)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = SideWaistLeftDart.X - 1 : dpP0.Y = FArmDepth.Y
            dpP1.X = SideWaistLeftDart.X - 1 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessPanelFrontSkirt(FUDartPoint, SideFUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, FSideWaist, FHip)
            End If
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = SideWaistRightDart.X + 1 / 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel" : DrawText(dpP0, lyUSFront)
            dpP0.X = FArmDepth.X + 1 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSSFront, colUSSFront, True)
            End If

            ' The centre panel takes the offset, and the side front is moved 3 units less.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)
            dpP0.X = dpP0.X - 3 : SeparatePieces(lyUSSFront, dpP0)
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back, Back Center Panel and Side Back for the inset panel. It uses the full back
    ''' dart width, not half as in the panel back, and gives the shoulder the front's stored length.
    ''' </summary>
    Friend Sub SheathInsetPanelBack()
        Dim FinLengthAdj As Double = 0
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)

        If udtStyle.Ruching Then
            FinLengthAdj = -(udtSetting.FinLength * 2)
        End If

        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistLeftDart.Y = 0

        ' The second seam is 3 units toward the side, at the dart point's height.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart / 2 : SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart / 2 : SideWaistRightDart.Y = 0
        SideBUDartPoint.X = BUDartPoint.X + 3 : SideBUDartPoint.Y = BUDartPoint.Y
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        ' Any nonzero shoulder-length setting raises the shoulder 1/4 and passes gdFShLth, the
        ' length stored by a front routine, to Locate.
        If udtSetting.ShoulderLength <> 0 Then
            ShoulderPt.Y = ShoulderPt.Y + (1 / 4)
            Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        End If

        UarmMid.X = ShoulderPt.X - 1 / 8 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ' Lowered by Armdrop as in the panel back.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4
        ' Here CalcBackShoulderDarts runs after the armhole points are set, and its split points
        ' are drawn right after.
        CalcBackShoulderDarts()
        AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4 : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4 : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        dpP0.X = WaistRightDart.X + 1 : dpP0.Y = BArmDepth.Y
        dpP1.X = WaistRightDart.X + 1 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' The centre panel's side edge ends on SideWaistLeftDart, and the Side Back repeats the
        ' upper line ending on SideWaistRightDart.
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        FilledCircleMarking(ArmscyeTop)

        gActiveCAD.SetLayer(-1, lyUSSBack)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessPanelBackSkirt(BUDartPoint, SideBUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 1 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel" : DrawText(dpP0, lyUSBack)
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSSBack, colUSSBack, True)
        End If

        ' Three layers spaced 3 units apart, as in the panel back.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUSBack, dpP0)
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a ruched centre-front inset and its Side Front. The inset runs from a neckline height
    ''' down to its own hem, which doubles when ruching is on. The side front carries the shoulder,
    ''' armhole, side seam and a hem whose shape depends on where the hem falls against the hip
    ''' line.
    ''' </summary>
    Friend Sub SheathRuchedInsetFront()
        Try
            Dim Int2 As modStructures.Point2d
            Dim FLpt As modStructures.Point2d
            Dim DartHemPt As modStructures.Point2d
            Dim CenterHemPt As modStructures.Point2d
            Dim FinLengthAdj As Double = 0
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' The second dart output goes into the scratch point dpP0, not into FLDartPoint.
            GetFrontDartPoint(FUDartPoint, dpP0)

            ' These calls must come before gdpFShldPt is read to set the first ArmscyeTop height.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            Depth = udtMeas.Cb / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0

            ' Both side points start at -FHip: the hip point on the hip line and the hem point at
            ' the hem level.
            FSideHip.X = -FHip : FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = -FHip : FSideHem.Y = FrontFinLength

            ' The inset's hem distance from the waist is doubled when ruched: hem -20 with no
            ' extension gives -40, and -20 without ruching.
            If udtStyle.Ruching Then
                FinLengthAdj = FrontFinLength * 2 - (udtSetting.CfExtension * 2)
            Else
                FinLengthAdj = FrontFinLength - udtSetting.CfExtension
            End If

            ' FLpt is the side front's hem corner below the seam. The inset's two hem corners use
            ' the adjusted distance.
            FLpt.X = FUDartPoint.X : FLpt.Y = FrontFinLength - udtSetting.CfExtension
            DartHemPt.X = FUDartPoint.X : DartHemPt.Y = FinLengthAdj
            CenterHemPt.X = 0 : CenterHemPt.Y = FinLengthAdj


            ' A first ArmscyeTop height from the global shoulder point, used only to place the
            ' inset's top edge.
            ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            Int2.X = 0
            ' Without ruching the inset top sits FNeckDepth below that height. With ruching it is
            ' measured from the Cf measurement instead.
            If Not udtStyle.Ruching Then
                Int2.Y = ArmscyeTop.Y - udtSetting.FNeckDepth
            Else
                Int2.Y = ((udtMeas.Cf) - udtSetting.FNeckDepth)
            End If
            ' The inset's centre front runs from Int2 down to the adjusted hem, with zero
            ' extension.
            DrawAlternateCenterFront(Int2, FinLengthAdj, 0, HemAllowance, lyUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid) : LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt) : LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight) : LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' The horizontal line through Int2, reaching X = -20, is cut against the
            ' shoulder-to-bust seam. The crossing replaces ShoulderRight, so the inset's seam
            ' starts at the neckline height.
            dpP1.X = -20 : dpP1.Y = Int2.Y
            FindInt(Int2, dpP1, ShoulderRight, FUDartPoint, ShoulderRight)
            AddLineBP(Int2, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X : dpP1.Y = FrontFinLength
            ' The inset's seam edge runs straight from the waist leg to its own hem corner, past
            ' where the side front's edge stops.
            AddLineBP(DartHemPt, WaistRightDart)
            RectangleMarking(WaistRightDart)
            ' The inset's hem spans from centre front to the seam X.
            DrawHemline(CenterHemPt, DartHemPt)
            ' The inset's hem-allowance outline is two uprights, one at centre front and one
            ' SeamAll inside the seam, joined HemAllowance away from the hem.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = FUDartPoint.X - udtSetting.SeamAll : dpP0.Y = CenterHemPt.Y
                dpP1.X = FUDartPoint.X - udtSetting.SeamAll : dpP1.Y = CenterHemPt.Y - HemAllowance
                DrawHemline(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = CenterHemPt.Y
                dpP1.X = 0 : dpP1.Y = CenterHemPt.Y - HemAllowance
                DrawHemline(dpP0, dpP1)
                dpP0.X = 0 : dpP0.Y = CenterHemPt.Y - HemAllowance
                dpP1.X = FUDartPoint.X - udtSetting.SeamAll : dpP1.Y = CenterHemPt.Y - HemAllowance
                DrawHemline(dpP0, dpP1)
            End If

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderLeft, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' The side-front seam is straight to the apex here, without the rounding arc the other
            ' fronts use.
            AddLineBP(ShoulderLeft, FUDartPoint)
            AddLineBP(FUDartPoint, WaistLeftDart)
            RectangleMarking(WaistLeftDart)
            ' WaistFit 3 moves both side waist and side hem to the underarm X, so the whole side
            ' seam is vertical.
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            If udtStyle.WaistFit = 3 Then FSideHem.X = FArmDepth.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)
            ' The side front's seam edge continues from the waist leg to FLpt.
            AddLineBP(WaistLeftDart, FLpt)

            ' Hem on the hip line joins waist to hem directly. Hem above the hip (greater Y) does
            ' the same. Hem below the hip goes waist to hip, then hip to hem.
            If FSideHem.Y = -udtSetting.HipDepth Then
                FSideHem.Y = FSideHip.Y
                ' For WaistFit 1 or 2 a straight line is used when the waist is outward of the end
                ' point or within 0.1 of it. Otherwise an arc with its control 1/4 above the end
                ' point curves the seam.
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 1 / 4
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf FSideHem.Y > -udtSetting.HipDepth Then
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X : dpP1.Y = FSideHem.Y + 1 / 4
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 1 / 4
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHip.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
                ' When box pleats are on, giFBodySide picks which pleat routine draws the
                ' hip-to-hem section.
                If udtStyle.SsBoxPleat Then
                    Select Case giFBodySide
                        Case 0
                            DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                        Case 1
                            DrawPrincessSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                    End Select
                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If

            ' The grainline runs 3 units toward centre front from the underarm.
            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' If centerfront has an extension:
            If udtSetting.CfExtension <> 0 Then
                ' The hem curves from FLpt to the side through a control 1/4 toward the side, and
                ' its arc length plus gdFHemlineExt is stored in gdFHemline.
                dpP1.X = FLpt.X - (1 / 4) : dpP1.Y = FLpt.Y
                AddArcBP(FLpt, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(FSideHem, dpP1, FLpt) + gdFHemlineExt
            Else
                DrawHemline(FSideHem, FLpt)
            End If

            ' The hem-allowance outline is drawn only for a straight hem: uprights at the side and
            ' SeamAll past the waist leg, joined HemAllowance away.
            If udtSetting.SeamAll > 0 Then
                If udtSetting.CfExtension = 0 Then
                    dpP0.X = WaistLeftDart.X + udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                    dpP1.X = WaistLeftDart.X + udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemline(dpP0, dpP1)
                    dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y
                    dpP1.X = FSideHem.X - udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemline(dpP0, dpP1)
                    dpP0.X = FSideHem.X - udtSetting.SeamAll : dpP0.Y = FSideHem.Y - HemAllowance
                    dpP1.X = WaistLeftDart.X + udtSetting.SeamAll : dpP1.Y = FSideHem.Y - HemAllowance
                    DrawHemline(dpP0, dpP1)
                End If
            End If

            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the Back and Side Back paired with the ruched inset front. It uses an alternate centre
    ''' back at the neck depth, a side seam sized from the front's length, and a shoulder reset to
    ''' the front shoulder length.
    ''' </summary>
    Friend Sub SheathRuchedInsetBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Dim CBpt As modStructures.Point2d


        ' GetExtensions fills BExtension, which DrawAlternateCenterBack uses.
        GetExtensions(FExtension, BExtension)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' The centre back top sits BNeckDepth below the Cb measurement.
        CBpt.X = -gdBodyWidth
        CBpt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        DrawAlternateCenterBack(CBpt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth
        ' Locate is given the front side-seam length and measures from the side waist toward
        ' BArmDepth, replacing BArmDepth.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0
        ' This changes the shared gdpBShldPt: it is raised 1/4 and then passed to Locate with
        ' gdFShLth, so every later reader sees the adjusted shoulder.
        gdpBShldPt.Y = gdpBShldPt.Y + 1 / 4
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
        CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
        UarmMid.X = ShoulderPt.X - 1 / 8 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4
        ' The back neckline is an arc from centre back at CBpt's height, through a point 1/4
        ' inward, to gdpLeftBackDt.
        dpP0.X = -gdBodyWidth : dpP0.Y = CBpt.Y
        dpP1.X = -(gdBodyWidth - 1 / 4) : dpP1.Y = CBpt.Y
        AddArcBP(dpP0, dpP1, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        ' The Back's waist leg is drawn to a copy of WaistLeftDart at Y = 0.
        dpP0.X = WaistLeftDart.X : dpP0.Y = 0
        AddLineBP(BUDartPoint, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        ' ArmholeType 3 draws the armhole in one call. Any other value draws upper and lower parts
        ' split at ArmscyeTop.
        Select Case udtStyle.ArmholeType
            Case 3
                DrawBackArmhole(NeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
            Case Else
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        End Select

        ' The same arc from the shoulder dart point to the apex is repeated on the Side Back
        ' layer.
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 1 / 4
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)
        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        dpP0.X = WaistRightDart.X : dpP0.Y = 0
        AddLineBP(BUDartPoint, dpP0)

        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If
        ' Same separation scheme as the other two-piece backs.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front of a ruched side-panel sheath with no princess seam: shoulder, upper
    ''' armhole, a curved side edge and a hem. It then calls SheathRuchedSideBack with its armhole
    ''' point, and that routine calls the side panel in turn.
    ''' </summary>
    Friend Sub SheathRuchedSideFront()
        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' Depth here comes from both lengths: Cf 14 and Cb 15 give 14 - 5 - 1.75 = 7.25.
            Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1.75

            ' The width follows the larger of hip and chest with ease: hip 40 against chest 38
            ' gives FChest 10.
            If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
                FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
            Else
                FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            End If

            ' The underarm is lowered by Armdrop and raised by twice BustAdj.
            ' SheathRuchedSidePanel later reads this FArmDepth.
            FArmDepth.X = -FChest : FArmDepth.Y = Depth - udtSetting.Armdrop + (BustAdj * 2)
            ' A zero angle is passed because this style has no side-bust dart.
            DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100%, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 1 / 8
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 1 / 4

            AddLineBP(ShoulderPt, NeckPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            ' gdFArmTop is added to the panel's lower armhole length later in the chain.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            FilledRectangleMarking(ArmscyeTop)
            ' The side edge curves up from a waist point 1/2 outward of ArmscyeTop into
            ' ArmscyeTop, with its control 1/20 out and 1/4 below.
            dpP1.X = ArmscyeTop.X + 1 / 20 : dpP1.Y = ArmscyeTop.Y - 1 / 4
            dpP2.X = ArmscyeTop.X + 1 / 2 : dpP2.Y = 0
            AddArcBP(dpP2, dpP1, ArmscyeTop)

            ' Below the waist the edge curves from that waist point down to the hem at
            ' ArmscyeTop's X.
            dpP0.X = ArmscyeTop.X + 1 / 2 : dpP0.Y = 0
            dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength + 1 / 4
            dpP2.X = ArmscyeTop.X : dpP2.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, dpP2)
            ' A dress gets a plain line and leaves gdFHemline as it was. Other garments get a
            ' hemline, its length, and an allowance outline HemWidth deep when SeamAll is
            ' positive.
            Select Case giGarmentType
                Case gtDress
                    dpP0.X = 0 : dpP0.Y = FrontFinLength
                    dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                Case Else
                    dpP0.X = 0 : dpP0.Y = FrontFinLength
                    dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength
                    DrawHemline(dpP0, dpP1)
                    gdFHemline = LINELENGTH(dpP0, dpP1)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = ArmscyeTop.X - udtSetting.SeamAll : dpP0.Y = FrontFinLength
                        dpP1.X = ArmscyeTop.X - udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                        DrawHemline(dpP0, dpP1)
                        dpP0.X = 0 : dpP0.Y = FrontFinLength - udtSetting.HemWidth
                        dpP1.X = ArmscyeTop.X - udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                        DrawHemline(dpP0, dpP1)
                    End If
            End Select

            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            ' The label is centred halfway between centre front and the armhole point.
            dpP0.X = ArmscyeTop.X / 2 : dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            SheathRuchedSideBack(ArmscyeTop)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the matching back: shoulder, upper armhole, curved side edge and hem at the same
    ''' FrontFinLength level as the front. It then passes the front armhole point and a copy of its
    ''' own to SheathRuchedSidePanel.
    ''' </summary>
    Friend Sub SheathRuchedSideBack(ByVal FArmPoint As modStructures.Point2d)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cb / 2

        ' Same width rule as the front, applied to the quarter back width.
        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            BChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The underarm is lowered by Armdrop, as on the front.
        BArmDepth.Y = Depth - udtSetting.Armdrop

        DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        UarmMid.X = ShoulderPt.X - (1 / 8)
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' gdBArmTop is added to the panel's lower back armhole later in the chain.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        FilledCircleMarking(ArmscyeTop)
        ' The side-edge curves mirror the front's, at 1/2 and 1/20 toward smaller X.
        dpP1.X = ArmscyeTop.X - 1 / 20 : dpP1.Y = ArmscyeTop.Y - 1 / 4
        dpP2.X = ArmscyeTop.X - 1 / 2 : dpP2.Y = 0
        AddArcBP(dpP2, dpP1, ArmscyeTop)

        dpP0.X = ArmscyeTop.X - 1 / 2 : dpP0.Y = 0
        dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength + 1 / 4
        dpP2.X = ArmscyeTop.X : dpP2.Y = FrontFinLength
        AddArcBP(dpP0, dpP1, dpP2)

        ' A dress draws a plain line and leaves gdBHemline unchanged. Otherwise the hem length is
        ' stored and an allowance outline is added when SeamAll is positive.
        Select Case giGarmentType
            Case gtDress
                dpP0.X = -gdBodyWidth : dpP0.Y = FrontFinLength
                dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth : dpP0.Y = FrontFinLength
                dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength
                DrawHemline(dpP0, dpP1)
                gdBHemline = LINELENGTH(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = ArmscyeTop.X + udtSetting.SeamAll : dpP0.Y = FrontFinLength
                    dpP1.X = ArmscyeTop.X + udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemline(dpP0, dpP1)
                    dpP0.X = -gdBodyWidth : dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = ArmscyeTop.X + udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemline(dpP0, dpP1)
                End If

        End Select
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        ' The kick pleat is drawn at the FrontFinLength hem level used throughout this chain.
        If udtStyle.BKickPleat Then
            DrawBackKickPleat(FrontFinLength)
        End If
        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = Depth
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        ' The Back layer is separated by an offset equal to ArmscyeTop's X.
        dpP0.X = ArmscyeTop.X : dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0)
        Dim ArmscyePoint As modStructures.Point2d
        ArmscyePoint.X = ArmscyeTop.X : ArmscyePoint.Y = ArmscyeTop.Y
        SheathRuchedSidePanel(FArmPoint, ArmscyePoint)

    End Sub

    ''' <summary>
    ''' Draws the side panel between the ruched front and back. It closes both lower armholes at the
    ''' front underarm, joins the two armhole lengths, and adds half of its hem to each hemline
    ''' total.
    ''' </summary>
    Friend Sub SheathRuchedSidePanel(ByVal FArmPoint As modStructures.Point2d, ByVal BArmPoint As modStructures.Point2d)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If

        dpP1.X = FArmPoint.X
        dpP1.Y = FrontFinLength
        ' LegLength is the vertical drop from the front armhole point to the hem.
        LegLength = LINELENGTH(FArmPoint, dpP1)

        If udtStyle.Ruching Then
            ' With ruching the panel hem level becomes the negated value of twice that drop minus
            ' FinLength: drop 30 and FinLength 20 give -40. This overwrites the module's
            ' FrontFinLength.
            FrontFinLength = -(LegLength * 2 - udtSetting.FinLength) 'Ruching Extension
        End If

        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP1.X = FArmPoint.X - 1 / 20 : dpP1.Y = FArmPoint.Y - 1 / 4
        ' The front lower armhole ends at the FArmDepth left by SheathRuchedSideFront. Its arc
        ' length completes gdFArmLength.
        AddArcBP(FArmPoint, dpP1, FArmDepth)
        gdFArmBot = LENGTHOFARC(FArmPoint, dpP1, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot
        FilledRectangleMarking(FArmPoint)

        dpP1.X = FArmPoint.X : dpP1.Y = FrontFinLength
        AddLineBP(FArmPoint, dpP1)

        ' The back points are shifted by the X gap between the two underarms: -10 against -10.5
        ' moves them 0.5. This makes the back armhole close at the same underarm.
        Dim increase As Double = FArmDepth.X - BArmDepth.X
        BArmDepth.X = BArmDepth.X + increase
        BArmPoint.X = BArmPoint.X + increase

        dpP1.X = BArmPoint.X + 1 / 20 : dpP1.Y = BArmPoint.Y - 1 / 4
        ' The back lower arc ends at FArmDepth too, so both armholes meet at one point on the
        ' panel.
        AddArcBP(BArmPoint, dpP1, FArmDepth)
        gdBArmBot = LENGTHOFARC(BArmPoint, dpP1, FArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        FilledCircleMarking(BArmPoint)

        dpP0.X = BArmPoint.X : dpP0.Y = 0
        dpP1.X = BArmPoint.X : dpP1.Y = FrontFinLength
        AddLineBP(BArmPoint, dpP1)
        ' The underarm notch points 1/4 downward, and the grainline runs through the underarm X.
        dpP1.X = FArmDepth.X : dpP1.Y = FArmDepth.Y - 1 / 4
        DrawNotch(FArmDepth, dpP1)
        dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y - 1
        dpP1.X = FArmDepth.X : dpP1.Y = FrontFinLength + 2
        DrawGrainline(dpP0, dpP1)

        ' LegLength is reused as the panel's hem width and is 0 for a dress.
        Select Case giGarmentType
            Case gtDress
                dpP0.X = FArmPoint.X : dpP0.Y = FrontFinLength
                dpP1.X = BArmPoint.X : dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                LegLength = 0
            Case Else
                dpP0.X = FArmPoint.X : dpP0.Y = FrontFinLength
                dpP1.X = BArmPoint.X : dpP1.Y = FrontFinLength
                DrawHemline(dpP0, dpP1)
                LegLength = LINELENGTH(dpP0, dpP1)
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FArmPoint.X + udtSetting.SeamAll : dpP0.Y = FrontFinLength
                    dpP1.X = FArmPoint.X + udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemline(dpP0, dpP1)
                    dpP0.X = BArmPoint.X - udtSetting.SeamAll : dpP0.Y = FrontFinLength
                    dpP1.X = BArmPoint.X - udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemline(dpP0, dpP1)
                    dpP0.X = FArmPoint.X + udtSetting.SeamAll : dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = BArmPoint.X - udtSetting.SeamAll : dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    DrawHemline(dpP0, dpP1)
                End If
        End Select
        ' The panel hem is shared equally: a width of 4 adds 2 to each of the front and back
        ' totals.
        gdFHemline = gdFHemline + LegLength / 2
        gdBHemline = gdBHemline + LegLength / 2

        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSFront, colUSFront, True)
        End If
        dpP0.X = BArmPoint.X + 1 : dpP0.Y = FArmDepth.Y - 2
        gsPieceName = "Side Panel" : DrawText(dpP0, lyUSFront)

        ' The panel is moved by -(4 + ChestEase/2): ease 2 gives -5.
        dpP0.X = -(4 + udtSetting.ChestEase / 2) : dpP0.Y = 0
        SeparatePieces(lyUSFront, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a bandeau Front and Side Front. The top is a band 1 unit high above the raised
    ''' underarm level, split by a straight princess seam at the dart X that runs through the bust
    ''' point to the waist.
    ''' </summary>
    Friend Sub SheathBandeauShoulderPrincessFront()
        Try
            Dim Int2 As modStructures.Point2d
            Dim BackExt As Double = 0
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' The back extension goes into a local and is not used further here.
            GetExtensions(FExtension, BackExt)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The underarm is moved 1/2 outward and raised 1/2 more than in the other fronts.
            FArmDepth.X = FArmDepth.X + 1 / 2
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) + 1 / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 : WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 : WaistLeftDart.Y = 0
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            ' The neck and shoulder points are read from the globals, with no neckline drawn in
            ' this routine.
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' FArmDepth is turned about FUDartPoint by SideDartAngle here, before the band and
            ' side seam are built from it.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) : LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid) : LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth) : LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid) : LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt) : LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight) : LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' The band's top edge starts at centre front, 1 unit above the underarm height, and
            ' the centre front is drawn from there with FExtension.
            Int2.X = 0 : Int2.Y = FArmDepth.Y + 1
            DrawAlternateCenterFront(Int2, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            ' Both seam tops move to the dart X at the underarm height, so the seam is a straight
            ' line to the bust point on both pieces.
            ShoulderRight.X = FUDartPoint.X : ShoulderRight.Y = FArmDepth.Y
            ShoulderLeft.X = ShoulderRight.X : ShoulderLeft.Y = ShoulderRight.Y
            ' Each piece's band is outlined by its top edge at +1 and a short upright at the seam.
            ' DrawMarkings is called for the line at the underarm height.
            dpP1.X = ShoulderRight.X : dpP1.Y = ShoulderRight.Y + 1
            AddLineBP(Int2, dpP1)
            dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
            AddLineBP(dpP0, ShoulderRight)
            dpP0.X = 0 : dpP0.Y = FArmDepth.Y
            DrawMarkings(ShoulderRight, dpP0)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 1 / 4 : dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)

            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y + 1
            dpP1.X = ShoulderLeft.X : dpP1.Y = ShoulderLeft.Y + 1
            AddLineBP(dpP0, dpP1)
            dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y + 1
            AddLineBP(dpP0, FArmDepth)
            dpP0.X = ShoulderLeft.X : dpP0.Y = ShoulderLeft.Y + 1
            AddLineBP(dpP0, ShoulderLeft)

            DrawMarkings(ShoulderLeft, FArmDepth)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            FilledRectangleMarking(P1)

            ' No rounding arc at the apex in this style.
            AddLineBP(ShoulderLeft, FUDartPoint)

            AddLineBP(WaistLeftDart, FUDartPoint)
            dpP1.X = WaistLeftDart.X - 1 / 4 : dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)

            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
            AddLineBP(FArmDepth, FSideWaist)
            ' Stored for the back routines.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType = gtJumpsuit Then
            Else
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If
            dpP0.X = ShoulderRight.X + 1 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front" : DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front" : DrawText(dpP0, lyUSFront)
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUFront, colUFront, True)
            End If
            If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
            Else
                AddSeams(lyUSFront, colUSFront, True)
            End If
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(lyUSFront, dpP0)

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the bandeau Back and Side Back. The band is 1 unit high above the back underarm, with
    ''' a straight seam at the dart X running through the dart point to the waist.
    ''' </summary>
    Friend Sub SheathBandeauShoulderPrincessBack()
        Dim CBpt As modStructures.Point2d
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Depth = udtMeas.Cb / 2
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Cwd = udtSetting.BTorsoDartPosition
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest) : BArmDepth.Y = Depth
        ' The side waist is set here instead of by GetBackSideWaist. With torso darts it sits 3/4
        ' inside the hip width: gdBodyWidth 20 and BHip 10 give -10.75.
        If udtStyle.NumBTorsoDarts > 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If
        BSideWaist.Y = 0

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2 : WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2 : WaistRightDart.Y = 0
        ' The underarm is adjusted to the front side-seam length before the band height is taken
        ' from it.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' The band top starts at centre back, 1 unit above the adjusted underarm.
        CBpt.X = -gdBodyWidth : CBpt.Y = BArmDepth.Y + 1
        DrawAlternateCenterBack(CBpt, BackFinLength, HemAllowance, 0, 104, colUBack)

        ' The seam top sits at the dart X on the underarm line, and each piece's band is outlined
        ' up to +1 from there.
        ShoulderRight.X = BUDartPoint.X : ShoulderRight.Y = BArmDepth.Y
        dpP1.X = ShoulderRight.X : dpP1.Y = ShoulderRight.Y + 1
        AddLineBP(CBpt, dpP1)
        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        AddLineBP(dpP0, ShoulderRight)
        dpP0.X = -gdBodyWidth : dpP0.Y = BArmDepth.Y
        DrawMarkings(dpP0, ShoulderRight)
        AddLineBP(ShoulderRight, BUDartPoint)

        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - (1 / 4) : dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        dpP1.X = BArmDepth.X : dpP1.Y = BArmDepth.Y + 1
        AddLineBP(dpP0, dpP1)
        dpP1.X = BArmDepth.X : dpP1.Y = BArmDepth.Y + 1
        AddLineBP(BArmDepth, dpP1)
        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        AddLineBP(dpP0, ShoulderRight)
        DrawMarkings(ShoulderRight, BArmDepth)

        AddLineBP(ShoulderRight, BUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + (1 / 4) : dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType = gtJumpsuit Then
        Else
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If
        ' The "Back" label is placed from the dart point's height rather than Depth.
        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back" : DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2 : dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back" : DrawText(dpP0, lyUSBack)

        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUBack, colUBack, True)
        End If
        If giGarmentType = gtJumpsuit Or udtSetting.SeamAll <= 0 Then
        Else
            AddSeams(lyUSBack, colUSBack, True)
        End If

        ' Same separation scheme as the other two-piece backs.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSBack, dpP0) : gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0) : gdBackXOffset = dpP0.X

    End Sub
End Module
