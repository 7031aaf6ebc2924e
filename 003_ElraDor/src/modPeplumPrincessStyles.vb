' Draws the upper front and back pieces of princess-seamed peplum bodices in the active CAD
' drawing. The seam can run to the armhole, the shoulder or the neckline, and a panel variant adds
' a second seam. Each Friend routine re-reads measurements and style settings into the module's
' private fields, which are shared between the routines and keep their values between calls. From
' these it derives dart legs, side waist, shoulder and armhole points, then adds lines, arcs and
' markings to a centre layer and one or two side layers. The back routines lay off their side seam
' from gdFSideseamLength, which only the front routines set, so the matching front routine has to
' run first. Each routine ends by dispatching on the peplum style, labelling, adding seams when
' SeamAll is positive and moving the side layers with SeparatePieces.
Imports System.Data.SqlServerCe
Imports VB = Microsoft.VisualBasic
Module modPeplumPrincessStyles
    ''' <summary>
    ''' Width of the waist dart at the waist seam, measured from the two dart legs. In the panel
    ''' routines it holds the sum of both darts. It widens the side waist X and is subtracted from
    ''' the empire waist lengths.
    ''' </summary>
    Private dDartWidth As Double
    ''' <summary>
    ''' Apex of the second front dart, used only by the panel front. It sits three units toward the
    ''' side from FUDartPoint.
    ''' </summary>
    Private SideFUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Apex of the second back dart, used only by the panel back. It sits three units toward the
    ''' side from BUDartPoint.
    ''' </summary>
    Private SideBUDartPoint As modStructures.Point2d

    ''' <summary>
    ''' Waist legs of the panel routines' second dart. They are placed half a dart width either side
    ''' of the second apex X.
    ''' </summary>
    Private SideWaistLeftDart As modStructures.Point2d
    Private SideWaistRightDart As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d

    Private MidCfWaist As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d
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
    ''' Angle at FUDartPoint between SideTop and SideBottom. The side-piece shoulder and armhole
    ''' points are re-placed with it.
    ''' </summary>
    Private SideDartAngle As Double
    ''' <summary>
    ''' Front armhole depth point. It is filled by CalcSheathSideBustDart and then shifted by
    ''' BustAdj and by the LinePt turn, so its meaning depends on how far a routine has run.
    ''' </summary>
    Private FArmDepth As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private UarmMid As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d

    ''' <summary>
    ''' Front waist dart width from GetFrontDartWidth. The two legs sit half of it either side of
    ''' FUDartPoint.X.
    ''' </summary>
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    ''' <summary>
    ''' Scratch points reused for centre lines, grainline ends, label positions and SeparatePieces
    ''' offsets. Each use assigns them first.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FChest As Double
    ''' <summary>
    ''' Copy of SeamAll passed to the neckline routines.
    ''' </summary>
    Private HemAllowance As Double
    ''' <summary>
    ''' Half of udtMeas.Cb. It is the Y of the back armhole depth point and of the Back label.
    ''' </summary>
    Private Depth As Double
    Private BChest As Double
    Private FWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Scratch distance. Before each LinePt call it holds that point's distance from FUDartPoint.
    ''' In the panel routines it ends up holding the waist segment between the two darts.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Notch points, two units from the dart point. P2 is 1.75 units along, for the seam arc.
    ''' </summary>
    Private P0 As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d, P4 As modStructures.Point2d, P5 As modStructures.Point2d
    ''' <summary>
    ''' Waist seam heights from GetDressWaistLength. Dart legs and side waist points are moved to
    ''' these Y values.
    ''' </summary>
    Private FrontFinLength As Double, BackFinLength As Double
    Private Int1 As modStructures.Point2d
    Private BWDart As Double
    ''' <summary>
    ''' Value from BustCupAdjustment. Twice it is added to FArmDepth.Y in the armhole, neckline and
    ''' panel fronts.
    ''' </summary>
    Private BustAdj As Double
    Private BWaist As Double

    ''' <summary>
    ''' Draws the armhole-princess front: a centre front piece on lyUFront and a side front piece on
    ''' lyUSFront. The seam runs from the armhole through FUDartPoint to the waist dart legs. It
    ''' sets gdFShLth, gdFArmTop, gdFArmBot, gdFArmLength, gdFSideseamLength and gdFWaistLength,
    ''' which later routines read. Any exception goes with the method name to GeneralError and does
    ''' not propagate.
    ''' </summary>
    Friend Sub PeplumArmscyePrincessFront()
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            ' Every measurement is fetched again because the module fields may still hold values
            ' from another routine.
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2

            ' CalcSheathSideBustDart fills the side dart points and FArmDepth. The angle taken
            ' from them at FUDartPoint is later used to swing the side-piece armhole points.
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' BustAdj is added twice, so a BustAdj of 0.25 adds 0.5 to FArmDepth.Y. ArmscyeTop.Y,
            ' being a midpoint toward the shoulder, moves by half of that.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            ' The dart legs straddle the bust point X on the line Y 0. For example, FUDartPoint.X
            ' -4 with FWDart 1.5 gives legs at -4.75 and -3.25.
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            ' For belted fronts and ULength 2 or 3, Locate re-places each leg from its line to
            ' FUDartPoint and FrontFinLength before the width is measured. Otherwise the legs stay
            ' FWDart apart and dDartWidth equals FWDart.
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)
            ' Centre front is X 0, and the side waist lies the pattern waist plus the dart width
            ' out from it. FWaist 9 with dDartWidth 1.5 gives X -10.5.
            FSideWaist.X = -(FWaist + dDartWidth)
            FSideWaist.Y = 0
            ' Locate then re-places FSideWaist from its line with FArmDepth and FrontFinLength.
            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)

            ' FWaistStyle 1 pins the side waist at the waist seam height; other styles keep the Y
            ' that Locate produced.
            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If
            ' The legs move to the waist seam height only after the width above was measured, so
            ' the width is unaffected.
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength setting adds 0.25 to the shoulder Y. Locate with the
            ' negated length then re-places ShoulderPt relative to NeckPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' UarmMid is 0.125 out and 0.75 lower in Y than the shoulder. ArmscyeTop.Y is midway
            ' between shoulder and armhole depth plus FChestLevel: shoulder Y 16 and FArmDepth.Y 8
            ' with level 0 give 12. Its X is 0.25 past UarmMid less FChestWidth.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            ' The lower armhole guide point starts 0.25 below ArmscyeTop, before it is swung with
            ' the other side points.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' ShoulderRight lies half the shoulder line plus ShoulderDartPos from NeckPt. A 5-unit
            ' shoulder with DartPos 0.5 gives 3. In this routine it only places the Front label.
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            ' LinePt receives FUDartPoint, a point, that point's distance from FUDartPoint and
            ' SideDartAngle. ArmscyeBottom is derived from ArmscyeTop. LArmMid and FArmDepth are
            ' overwritten in place, so all later uses see the side-piece positions.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The neckline is drawn from the dart angle, waist height and bust adjustment, with
            ' 100 and colUFront passed as given.
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' The upper armhole runs ShoulderPt–UarmMid–ArmscyeTop on the centre piece. Its arc
            ' length is gdFArmTop, which is added to gdFArmBot to give gdFArmLength.
            modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmTop = modCalculations.LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            ' The centre piece side of the seam runs from the armhole point to the bust point,
            ' then down to the inner dart leg.
            modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint)
            modFunctionCalls.AddLineBP(WaistRightDart, FUDartPoint)

            ' Notches sit 2 units from FUDartPoint along each seam line. The side piece uses the
            ' same distance so the notches match when sewn.
            modCalculations.Locate(FUDartPoint, ArmscyeTop, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' The centre front waist runs from X 0 to the inner dart leg at the waist seam height.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            modFunctionCalls.AddLineBP(dpP0, WaistRightDart)

            ' Everything drawn from here to the next SetLayer belongs to the side front piece.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The lower armhole uses the swung points; gdFArmBot completes gdFArmLength.
            modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = modCalculations.LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            ' Cropped tops put the side waist straight under the armhole depth point. The side
            ' seam length below is measured after this change.
            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
            End Select
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            ' The side-piece seam is two straight runs to notches P0 and P1, joined by an arc
            ' through P2. P2 is 0.25 short of P1 on the leg line, which bends the seam around the
            ' bust.
            modCalculations.Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            ' Belted fronts store the side seam plus BeltWidth. The back routines subtract
            ' BeltWidth again when they lay off the back side seam from this value.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            End If

            modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)

            ' The empire waist is the distance from centre front to the side waist at the same
            ' height, less the dart width. Side X -10.5 and dart 1.5 give 9.
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                gdEmpireFWaistLength = modCalculations.LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If
            ' gdFWaistLength takes the pattern waist value, not a measured length.
            gdFWaistLength = FWaist

            ' The grainline is 3 units inward of the armhole depth point and runs from its height
            ' to 3 past the waist seam height.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            modMarkings.DrawGrainline(dpP0, dpP1)

            ' Waist darts are added only when the style requests torso darts. The legs passed in
            ' are already at the waist seam height.
            If udtStyle.NumFTorsoDarts > 0 Then
                modSheathWaistDarts.PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            ' Only these peplum styles draw anything; other values leave the front without a
            ' peplum. Split uses the straight drafting.
            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Scarf Hem"
                    ScarfPeplumFront(FSideWaist)
                Case "Flounce"
                    CircularPeplum()
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select

            ' gsPieceName is a global read by the text routines, so it is set before each label
            ' call. The centre piece gets the style text near ShoulderRight.
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, lyUSFront)

            ' Seam allowances are added per piece layer, and only when a seam allowance is set.
            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUSFront, colUSFront, True)
            End If

            ' Only the side front layer is moved, by the offset written into dpP0, so it separates
            ' from the centre front.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the armhole-princess back: centre back on lyUBack and side back on lyUSBack. It needs
    ''' gdFSideseamLength from a front routine. Exceptions are not caught in this method and reach
    ''' the caller.
    ''' </summary>
    Friend Sub PeplumArmscyePrincessBack()
        Dim sWrkStr As String

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        ' Centre back is X -gdBodyWidth. Body width 20 with BChest 9 puts the armhole depth point
        ' at X -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' dDartWidth is measured after this branch from the back dart legs, so BSideWaist.X below
        ' uses the back dart.
        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            modCalculations.Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            modCalculations.Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)
        ' Body width 20, BWaist 7 and dDartWidth 1.25 give -11.75. BSideWaist.Y is assigned here
        ' only when BWaistStyle is 1.
        BSideWaist.X = -(gdBodyWidth - BWaist - dDartWidth)
        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        HemAllowance = udtSetting.SeamAll
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        ' Layer and colour are set again after the neckline so that the following lines go to
        ' lyUBack whatever DrawNecklineBack left active.
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        modDrawShoulderlines.DrawBackShoulderLine(NeckPt, ShoulderPt)
        ' CalcBackArmDepth is given the front side seam length and the side waist. The X it leaves
        ' is replaced by the chest value plus 0.25: 20 less 9.25 gives -10.75.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))

        ' The back armhole points use the front offsets with the X signs reversed. ArmscyeTop.Y is
        ' again the shoulder–armhole-depth midpoint plus BChestLevel.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' The seam arc from ArmscyeTop ends at BUDartPoint through a point 0.1 across and 0.25
        ' higher in Y, giving a slight curve into the dart point.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        modMarkings.FilledCircleMarking(BUDartPoint)
        ' The centre back waist runs from centre back at BackFinLength to the inner dart leg.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        modFunctionCalls.AddLineBP(dpP0, WaistLeftDart)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The back armhole depth is laid off from BSideWaist by the front side seam length, less
        ' BeltWidth when belted, so front and back side seams are sewn to equal lengths.
        Select Case udtStyle.BeltedBack
            Case 0
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case 1
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select
        ' The side back gets the lower armhole and its own copy of the seam arc, so both pieces
        ' carry the same seam line.
        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(ArmscyeTop)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' The side waist X is recomputed before the side seam is drawn. With torso darts it uses
        ' the hip less 0.75 (20 less 9.25 gives -10.75). Without them it uses the plain waist with
        ' no dart allowance.
        If udtStyle.NumBTorsoDarts > 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If
        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)

        ' The back empire waist is the distance from centre back to the side waist at the same
        ' height, less the dart width.
        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = modCalculations.LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If
        gdBWaistLength = BWaist

        ' The grainline is 3 units outward of the armhole depth point and ends 3 past
        ' FrontFinLength in Y.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            modSheathWaistDarts.PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If
        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' The back handles fewer styles than the front. Split and Petal use the straight back, and
        ' any other style draws no back peplum here.
        sWrkStr = udtStyleText.PeplumStyle
        Select Case sWrkStr
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Scarf Hem"
                ScarfPeplumBack(BSideWaist)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
        End Select

        ' The Back label is 1 unit inside centre back at height Depth. The Side Back label is 2
        ' across and 1 higher than the dart point.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, lyUSBack)

        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUBack, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUSBack, colUSBack, True)
        End If

        ' The side back moves by the offset, recorded in gdSideBackXOffset. The centre back then
        ' moves 3 units less in X with Y 0, recorded in gdBackXOffset: offset X 30 gives 30 and
        ' 27.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws the shoulder-princess front. The seam runs from ShoulderRight on the centre piece, or
    ''' ShoulderLeft on the side piece, through FUDartPoint to the waist dart. The whole armhole and
    ''' outer shoulder belong to the side front. It sets the same front globals as the armhole
    ''' version and reports exceptions through GeneralError.
    ''' </summary>
    Friend Sub PeplumShoulderPrincessFront()
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            ' As in the armhole front, belted or ULength 2 and 3 styles re-place the legs before
            ' dDartWidth is measured.
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)
            ' The side waist X is the waist plus dart width out from centre front, then re-placed
            ' by Locate with FArmDepth.
            FSideWaist.X = -(FWaist + dDartWidth)
            FSideWaist.Y = 0
            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)

            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If

            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength adds 0.25 to the shoulder Y before Locate re-places
            ' ShoulderPt from NeckPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight, half the shoulder plus ShoulderDartPos from NeckPt, is where the seam
            ' meets the shoulder on the centre piece.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            ' The armhole points are swung about FUDartPoint by SideDartAngle, each at its own
            ' distance, as in the armhole front.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' ArmscyeTop is set to the swung ArmscyeBottom so the upper and lower arcs meet.
            ' UarmMid, ShoulderPt and ShoulderRight are then swung too; the last gives
            ' ShoulderLeft, the side piece's end of the seam.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            ' The centre piece runs from the neck to ShoulderRight, down to the bust point and on
            ' to the inner dart leg.
            modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            modFunctionCalls.AddLineBP(WaistRightDart, FUDartPoint)

            ' Notches sit 2 units from the bust point toward ShoulderRight and the inner leg; the
            ' side piece repeats them with ShoulderLeft.
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            modFunctionCalls.AddLineBP(dpP0, WaistRightDart)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The side piece has the outer shoulder from ShoulderLeft to the swung ShoulderPt and
            ' both armhole arcs. gdFArmTop is measured on the swung points.
            modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
            modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmTop = modCalculations.LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

            modFunctionCalls.AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = modCalculations.LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            modMarkings.FilledRectangleMarking(ArmscyeTop)

            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            ' The side seam is straight runs to the notches joined by an arc through P2, 0.25
            ' short of P1.
            modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' This side seam length is measured before the crop adjustment below, so it uses the
            ' located side waist.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            End If

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
            End Select
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            ' The side waist line runs from the side to the outer dart leg.
            modFunctionCalls.AddLineBP(FSideWaist, WaistLeftDart)

            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                ' The empire waist is the centre-to-side distance at the side waist height, less
                ' the dart width.
                gdEmpireFWaistLength = modCalculations.LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If
            gdFWaistLength = FWaist

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            modMarkings.DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                modSheathWaistDarts.PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            ' These are the same peplum styles as the armhole front, including Waistband.
            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Scarf Hem"
                    ScarfPeplumFront(FSideWaist)
                Case "Flounce"
                    CircularPeplum()
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, lyUSFront)

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUSFront, colUSFront, True)
            End If

            ' Only the side front layer is moved apart from the centre front.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the shoulder-princess back. The seam runs from the back shoulder dart point
    ''' gdpBShoulderDtPt to BUDartPoint, with the shoulder dart legs from gdpLeftBackDt and
    ''' gdpRightBackDt read after CalcBackShoulderDarts runs. It needs gdFSideseamLength from a
    ''' front routine and does not catch exceptions.
    ''' </summary>
    Friend Sub PeplumShoulderPrincessBack()
        Dim sWrkStr As String
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.BustCupAdjustment(BustAdj)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        ' Centre back is X -gdBodyWidth; the armhole depth X is the back chest out from it.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        HemAllowance = udtSetting.SeamAll
        modDartCalculations.CalcBackShoulderDarts()
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back armhole points use the front offsets mirrored in X and are set before the dart
        ' legs.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' As in the armhole back, dDartWidth is measured after this branch from the back dart
        ' legs.
        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            modCalculations.Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            modCalculations.Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)
        ' Body width 20, BWaist 7 and dart width 1.25 give -11.75.
        BSideWaist.X = -(gdBodyWidth - BWaist - dDartWidth)
        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        ' The centre back shoulder runs from the neck to the left dart leg, then to the shoulder
        ' dart point. The seam arc from that point to BUDartPoint passes 0.25 above the dart point
        ' in Y.
        modFunctionCalls.AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' The centre back waist runs from centre back at BackFinLength to the inner dart leg.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        modFunctionCalls.AddLineBP(dpP0, WaistLeftDart)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The side back shoulder runs from the shoulder dart point to the right leg and on to the
        ' shoulder point, followed by the upper armhole arc.
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        modFunctionCalls.AddLineBP(gdpBShldPt, gdpRightBackDt)
        modFunctionCalls.AddArcBP(gdpBShldPt, UarmMid, ArmscyeTop)
        gdBArmTop = modCalculations.LENGTHOFARC(gdpBShldPt, UarmMid, ArmscyeTop)

        ' The armhole depth point is laid off from the side waist by the front side seam length,
        ' less BeltWidth when belted, before the lower arc is drawn to it.
        Select Case udtStyle.BeltedBack
            Case 0
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case 1
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select
        ' The lower arc passes 0.25 below ArmscyeTop in Y. Its length and gdBArmTop make
        ' gdBArmLength.
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = modCalculations.LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        modMarkings.FilledCircleMarking(ArmscyeTop)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)

        ' The seam arc is drawn again on the side back layer so both pieces share it.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' With torso darts the side waist uses hip less 0.75; otherwise the plain waist.
        If udtStyle.NumBTorsoDarts > 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        Else
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If
        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)

        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = modCalculations.LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If
        gdBWaistLength = BWaist

        If udtStyle.NumBTorsoDarts > 0 Then
            modSheathWaistDarts.PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If
        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' Split and Petal backs use the straight drafting; other styles draw no back peplum here.
        sWrkStr = udtStyleText.PeplumStyle
        Select Case sWrkStr
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Scarf Hem"
                ScarfPeplumBack(BSideWaist)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
        End Select

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, lyUSBack)

        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUBack, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUSBack, colUSBack, True)
        End If

        ' Offsets follow the armhole back: the side back by the offset, the centre back 3 units
        ' less. Here dpP0.Y is left as the offset call set it.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws the neckline-princess front. The seam runs from the neckline (gdpNeckBottom on the
    ''' centre piece, gdpNeckTop on the side piece) through FUDartPoint to the waist dart. The
    ''' shoulder and the whole armhole are on the side front. It sets the front globals and reports
    ''' exceptions through GeneralError.
    ''' </summary>
    Friend Sub PeplumNecklinePrincessFront()
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            Depth = udtMeas.Cb / 2

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)

            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            ' Belted or ULength 2 and 3 styles re-place the legs before the dart width is
            ' measured.
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)

            ' Side waist X is waist plus dart width out from centre front, then re-placed by
            ' Locate with FArmDepth.
            FSideWaist.X = -(FWaist + dDartWidth)
            FSideWaist.Y = 0
            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)

            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            ' WaistFit 3 puts the side waist straight below the armhole depth point; the crop
            ' check further down can do the same.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            HemAllowance = udtSetting.SeamAll

            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength adds 0.25 to the shoulder Y before Locate re-places
            ' ShoulderPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' CalcUpperFrontDarts receives the shoulder, armhole and dart points with
            ' SideDartAngle. ShoulderRight, ShoulderLeft, ArmscyeTop and ArmscyeBottom are read
            ' after it, so it must run before the drawing below.
            Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            ' The centre piece seam goes from the bust point up to gdpNeckBottom and down to the
            ' inner leg, notched 2 units from the bust point each way.
            modFunctionCalls.AddLineBP(FUDartPoint, gdpNeckBottom)
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)

            modCalculations.Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' The centre front waist runs from X 0 to the inner dart leg.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            modFunctionCalls.AddLineBP(dpP0, WaistRightDart)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The side front carries the shoulder line. ArmholeType 3 draws the front armhole in
            ' one call; other types draw upper and lower parts separately.
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Select Case udtStyle.ArmholeType
                Case Is = 3
                    modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
                Case Else
                    modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            End Select

            ' The side piece seam starts at gdpNeckTop. It uses straight runs to the notches
            ' joined by an arc through P2, 0.25 short of P1.
            modCalculations.Locate(FUDartPoint, gdpNeckTop, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(gdpNeckTop, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' Belted fronts store the side seam plus BeltWidth for the back routines to use.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            End If

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
            End Select

            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)

            ' The empire waist is the centre-to-side distance at side waist height, less the dart
            ' width.
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                gdEmpireFWaistLength = modCalculations.LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If

            gdFWaistLength = FWaist

            ' The grainline is 3 units inward of the armhole depth point and reaches 3 past the
            ' waist height.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            modMarkings.DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                modSheathWaistDarts.PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            ' This dispatch has no Waistband case, so that style draws no peplum from this
            ' routine.
            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Scarf Hem"
                    ScarfPeplumFront(FSideWaist)
                Case "Flounce"
                    CircularPeplum()
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
            End Select

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, lyUSFront)

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUSFront, colUSFront, True)
            End If

            ' Only the side front layer is moved apart.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(lyUSFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the neckline-princess back. The seam runs from the back neckline dart legs
    ''' gdpLeftBackDt and gdpRightBackDt to BUDartPoint and on to the waist dart. It needs
    ''' gdFSideseamLength from a front routine and does not catch exceptions.
    ''' </summary>
    Friend Sub PeplumNecklinePrincessBack()
        Dim sWrkStr As String
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Belted or ULength 2 and 3 styles re-place the legs before dDartWidth is measured.
        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            modCalculations.Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            modCalculations.Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)

        ' Body width 20, BWaist 7 and dart width 1.25 give -11.75.
        BSideWaist.X = -(gdBodyWidth - BWaist - dDartWidth)

        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        HemAllowance = udtSetting.SeamAll
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ' The centre back seam runs from the dart point to the left neckline leg and down to the
        ' inner waist leg.
        modFunctionCalls.AddLineBP(BUDartPoint, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' A notch is drawn at the inner waist leg, toward a point 0.25 nearer centre back.
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        modFunctionCalls.AddLineBP(dpP0, WaistLeftDart)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The side back seam starts at the right neckline leg. The side back also carries the
        ' shoulder line from the back neck point.
        modFunctionCalls.AddLineBP(BUDartPoint, gdpRightBackDt)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' The armhole depth point is laid off from the side waist by the front side seam length,
        ' less BeltWidth when belted. This happens before the armhole points are derived from it.
        Select Case udtStyle.BeltedBack
            Case 0
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case 1
                modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' ArmholeType 3 draws the whole back armhole in one call; other types draw upper and lower
        ' parts.
        Select Case udtStyle.ArmholeType
            Case Is = 3
                modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
            Case Else
                modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        End Select

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' WaistFit 3 puts the side waist straight below the armhole depth point, re-pinning Y for
        ' BWaistStyle 1.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            If udtStyle.BWaistStyle = 1 Then
                BSideWaist.Y = BackFinLength
            End If
        End If

        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)

        ' The grainline is 2 units outward of the armhole depth point and runs to 3 past
        ' BackFinLength.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)

        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = modCalculations.LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If

        gdBWaistLength = BWaist

        If udtStyle.NumBTorsoDarts > 0 Then
            modSheathWaistDarts.PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If

        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' Split and Petal backs use the straight drafting; other styles draw no back peplum here.
        sWrkStr = udtStyleText.PeplumStyle
        Select Case sWrkStr
            Case "Straight"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Split"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                StraightPeplumBack(BSideWaist, BHip)
            Case "Scarf Hem"
                ScarfPeplumBack(BSideWaist)
        End Select

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, lyUSBack)

        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUBack, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(lyUSBack, colUSBack, True)
        End If

        ' The side back moves by the offset and the centre back 3 units less; both X offsets are
        ' kept in globals.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Draws a three-piece panel front. The centre front (lyUFront) runs to the shoulder seam
    ''' through FUDartPoint. The centre panel (lyUSFront) lies between that seam and a second seam
    ''' from ArmscyeBottom through SideFUDartPoint. The side front (lyUSSFront) lies outside the
    ''' second seam. Unlike the other fronts, labels, seams and separation happen before BeltFront
    ''' and the peplum. Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub PeplumPrincessPanelFront()
        Try

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)


            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            ' Belted or ULength 2 and 3 styles re-place the first dart's legs before its width is
            ' measured.
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                modCalculations.Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                modCalculations.Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If

            ' The second dart has the same width, 3 units toward the side. FUDartPoint.X -4 with
            ' FWDart 1.5 gives legs at -7.75 and -6.25.
            SideWaistLeftDart.X = FUDartPoint.X - 3 - (FWDart / 2)
            SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + (FWDart / 2)
            SideWaistRightDart.Y = 0

            ' The second apex is 3 units toward the side and UFDartLength plus 1 lower in Y than
            ' the bust point.
            SideFUDartPoint.X = FUDartPoint.X - 3
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1
            If udtStyle.BeltedFront Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                modCalculations.Locate(SideWaistRightDart, SideFUDartPoint, FrontFinLength, SideWaistRightDart)
                modCalculations.Locate(SideWaistLeftDart, SideFUDartPoint, FrontFinLength, SideWaistLeftDart)
            End If

            ' dDartWidth now holds both darts. Two 1.5 darts give 3, so FWaist 9 puts the side
            ' waist at X -12.
            dDartWidth = dDartWidth + modCalculations.LINELENGTH(SideWaistRightDart, SideWaistLeftDart)

            FSideWaist.X = -(FWaist + dDartWidth)
            FSideWaist.Y = 0

            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength adds 0.25 to the shoulder Y before Locate re-places
            ' ShoulderPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            ' The armhole and shoulder points are swung about FUDartPoint as in the shoulder
            ' front. ArmscyeTop then takes ArmscyeBottom, and ShoulderLeft comes from
            ' ShoulderRight.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' The centre front runs from the neck to ShoulderRight, down through the bust point to
            ' the inner leg, with notches 2 units from the bust point.
            modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            ' The centre front waist runs from the inner dart leg to X 0 at the waist height.
            modFunctionCalls.AddLineBP(WaistRightDart, dpP0)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The centre panel has the outer shoulder and upper armhole, and the first seam from
            ' ShoulderLeft to the outer leg via the notches and the P2 arc.
            modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' The centre panel grainline is 0.5 units outward of the outer first-dart leg.
            dpP0.X = WaistLeftDart.X - 0.5
            dpP0.Y = FArmDepth.Y
            dpP1.X = WaistLeftDart.X - 0.5
            dpP1.Y = FrontFinLength + 3
            modMarkings.DrawGrainline(dpP0, dpP1)

            ' The second seam runs from ArmscyeBottom to the second apex and the inner second leg.
            ' The same line is drawn again on the side front layer so both pieces carry it.
            modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistRightDart)

            modMarkings.FilledRectangleMarking(ArmscyeBottom)
            modMarkings.FilledRectangleMarking(SideFUDartPoint)
            ' The centre panel waist lies between the darts. Its length is kept in LegLength for
            ' the empire waist sum.
            modFunctionCalls.AddLineBP(SideWaistRightDart, WaistLeftDart)
            LegLength = modCalculations.LINELENGTH(SideWaistRightDart, WaistLeftDart)

            gActiveCAD.SetLayer(-1, lyUSSFront)
            gActiveCAD.SetColor(-1, colUSSFront)
            modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            modMarkings.FilledRectangleMarking(SideFUDartPoint)
            modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistLeftDart)

            ' The side front gets the lower armhole, and its side waist is located from the
            ' armhole depth and the waist height.
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            modCalculations.Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            ' The side waist Y is matched to the outer second-dart leg, which is 0 unless the
            ' earlier branch re-placed it.
            FSideWaist.Y = SideWaistLeftDart.Y
            If udtStyle.BeltedFront Then
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            End If
            ' WaistFit 1 and 2 draw a side seam. WaistFit 3 moves the side waist onto FArmDepth,
            ' so the waist line below runs from the leg straight to the armhole depth point. Other
            ' values draw no side seam.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            ElseIf udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If
            modFunctionCalls.AddLineBP(SideWaistLeftDart, FSideWaist)

            ' These Y changes come after the lines are drawn, so they only affect the peplum,
            ' which receives FSideWaist.
            If udtStyle.FWaistStyle = 1 Then
                FSideWaist.Y = FrontFinLength
            End If

            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            ' The side front grainline is 1 unit outward of the outer second leg.
            dpP0.X = SideWaistLeftDart.X - 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = SideWaistLeftDart.X - 1
            dpP1.Y = FrontFinLength + 3

            modMarkings.DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = SideWaistRightDart.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            modText.DrawText(dpP0, lyUSFront)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, lyUSSFront)

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUFront, colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUSFront, colUSFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(lyUSSFront, colUSSFront, True)
            End If

            ' The empire waist sums the side segment, the centre front to the first dart (the
            ' absolute X of the inner leg) and the panel waist. For example, 5 plus 3.25 plus 1.5
            ' gives 9.75.
            If udtStyle.BeltedFront Then
                gdEmpireFWaistLength = modCalculations.LINELENGTH(SideWaistLeftDart, FSideWaist) + Math.Abs(WaistRightDart.X) + LegLength
            End If

            gdFWaistLength = FWaist

            ' The centre panel moves by the offset and the side front a further 3 units in X. The
            ' centre front stays.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(lyUSFront, dpP0)
            dpP0.X = dpP0.X - 3
            modMarkings.SeparatePieces(lyUSSFront, dpP0)
            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered"
                    GatheredPeplum()
                Case "Flounce"
                    CircularPeplum()
                Case "Scarf Hem"
                    ScarfPeplumFront(FSideWaist)
                Case "Split"
                    StraightPeplumFront(FSideWaist, FHip)
                Case "Petal"
                    PetalPeplumFront()
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Waistband"
                    PeplumWaistband()
            End Select

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a three-piece panel back: centre back (lyUBack), centre panel (lyUSBack) and side back
    ''' (lyUSSBack). The second seam runs from ArmscyeTop through SideBUDartPoint. It needs
    ''' gdFSideseamLength from a front routine and does not catch exceptions.
    ''' </summary>
    Friend Sub PeplumPrincessPanelBack()
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)

        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        Depth = udtMeas.Cb / 2

        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        ' Centre back is X -gdBodyWidth, so a larger X lies toward the side.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            modCalculations.Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            modCalculations.Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        dDartWidth = modCalculations.LINELENGTH(WaistRightDart, WaistLeftDart)

        ' The second dart is BWDart wide, 3 units toward the side from the first.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - (BWDart / 2)
        SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + (BWDart / 2)
        SideWaistRightDart.Y = 0

        SideBUDartPoint.X = BUDartPoint.X + 3
        ' The second apex is UBDartLength lower in Y than BUDartPoint.
        SideBUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        If udtStyle.BeltedBack Or udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
            modCalculations.Locate(SideWaistRightDart, SideBUDartPoint, BackFinLength, SideWaistRightDart)
            modCalculations.Locate(SideWaistLeftDart, SideBUDartPoint, BackFinLength, SideWaistLeftDart)
        End If

        ' dDartWidth holds both darts and moves the side waist out by their total.
        dDartWidth = dDartWidth + modCalculations.LINELENGTH(SideWaistRightDart, SideWaistLeftDart)

        BSideWaist.X = -(gdBodyWidth - BWaist - dDartWidth)

        If udtStyle.BWaistStyle = 1 Then
            BSideWaist.Y = BackFinLength
        End If

        HemAllowance = udtSetting.SeamAll

        ' CalcBackArmDepth and CalcBackShoulderDarts run before the neckline. The shoulder dart
        ' globals are read after them.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        modDartCalculations.CalcBackShoulderDarts()
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ' Unlike the other backs, Armdrop is subtracted from the armhole point height here.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25


        ' The centre back carries the neck-side shoulder dart leg and the seam arc to BUDartPoint,
        ' 0.25 above in Y.
        modFunctionCalls.AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' The centre back waist runs at the inner leg's height to centre back.
        dpP0.X = -gdBodyWidth
        dpP0.Y = WaistLeftDart.Y
        modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The centre panel has the outer shoulder, upper armhole and its copy of the first seam.
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' The centre panel grainline is 1 unit toward the side of the outer first leg.
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)

        ' The second seam is drawn on the centre panel here and again on the side back at 1415.
        modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        modMarkings.FilledCircleMarking(ArmscyeTop)
        ' The panel waist between the darts. Its length in LegLength feeds the empire waist.
        modFunctionCalls.AddLineBP(WaistRightDart, SideWaistLeftDart)
        LegLength = modCalculations.LINELENGTH(WaistRightDart, SideWaistLeftDart)

        gActiveCAD.SetLayer(-1, lyUSSBack)
        gActiveCAD.SetColor(-1, colUSSBack)

        modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistRightDart)

        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        ' WaistFit 3 puts the side waist on the armhole depth X and draws no side seam. Other
        ' values draw the side seam.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        Else
            modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        End If

        modFunctionCalls.AddLineBP(SideWaistRightDart, BSideWaist)

        ' The side back grainline starts 2 units outward of and 2 lower in Y than the armhole
        ' depth point.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        modMarkings.DrawGrainline(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, lyUBack)
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        modText.DrawText(dpP0, lyUSBack)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, lyUSSBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUBack, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSBack, colUSBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyUSSBack, colUSSBack, True)
        End If

        If udtStyle.BeltedBack Then
            ' The empire waist sums the side segment, the centre back to the first dart
            ' (gdBodyWidth less the leg's absolute X: 20 less 13.75 is 6.25) and the panel waist.
            gdEmpireBWaistLength = modCalculations.LINELENGTH(SideWaistRightDart, BSideWaist) + (gdBodyWidth - Math.Abs(WaistLeftDart.X)) + LegLength
        End If
        gdBWaistLength = BWaist


        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' Split and Petal backs use the straight drafting; other styles draw no back peplum here.
        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
            Case "Split"
                modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
            Case "Petal"
                modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
            Case "Scarf Hem"
                modPeplumStyles.ScarfPeplumBack(BSideWaist)
        End Select

        ' The side back moves by the offset, the centre panel 3 units less and the centre back 6
        ' less. An offset X of 30 gives 30, 27 and 24, with gdBackXOffset taking the last.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(lyUSSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUSBack, dpP0)
        dpP0.X = dpP0.X - 3
        SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
