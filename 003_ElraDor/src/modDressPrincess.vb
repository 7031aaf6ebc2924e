' Draws the bodice pieces of princess-line dresses on the active CAD drawing, with paired Front
' and Back routines for the armscye, shoulder, neckline, panel, ruched inset, ruched side and
' bandeau styles. Each routine puts a center piece on one layer and one or two side pieces on
' others. Most routines follow the same path: fetch the measures and dart points from the shared
' calculation modules, shift or pivot them about the bust or back dart point, and draw lines, arcs
' and markings. They then add seams when SeamAll is above zero and move the side pieces apart with
' SeparatePieces. The module fields are shared and never cleared, so a field a routine does not
' assign keeps what an earlier routine left, and the Back routines read gdFSideseamLength, which
' the Front routines write. The ruched side routines chain, Front calling Back and Back calling
' the Side Panel.
#Region "Option Statements"
Option Explicit On
Option Strict On
#End Region

Module modDressPrincess
    ' begin module scope variables
    Private DartWidth As Double, FLDartPoint As modStructures.Point2d, FExtension As Double, FSideHem As modStructures.Point2d, BSideHem As modStructures.Point2d, BArmscyeTop As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d, FUDartPoint As modStructures.Point2d, BArmDepth As modStructures.Point2d, NeckInt1 As modStructures.Point2d, NeckInt2 As modStructures.Point2d, OldShoulderPt As modStructures.Point2d, BackFinLength As Double
    Private BUDartPoint As modStructures.Point2d, UarmMid As modStructures.Point2d, ArmscyeTop As modStructures.Point2d, FSideHip As modStructures.Point2d, BNeckPt As modStructures.Point2d, MidFStyleline As modStructures.Point2d, MidBStyleline As modStructures.Point2d
    Private MidBWaist As modStructures.Point2d, MidFWaist As modStructures.Point2d, MidWaist As modStructures.Point2d, MidSideTop As modStructures.Point2d, MidSideBottom As modStructures.Point2d, DartPt As modStructures.Point2d, SideDartAngle As Double
    Private FArmDepth As modStructures.Point2d, CbWaist As Double, ArmscyeBottom As modStructures.Point2d, ShoulderLeft As modStructures.Point2d, ShoulderRight As modStructures.Point2d, NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d, WaistRightDart As modStructures.Point2d, WaistLeftDart As modStructures.Point2d, LArmMid As modStructures.Point2d, SideTop As modStructures.Point2d, SideBottom As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d, SideDartCenter As modStructures.Point2d, SideDartPt As modStructures.Point2d
    Private FWDart As Double, FHip As Double, BHip As Double, dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    Private FChest As Double, HemAllowance As Double, Depth As Double, BChest As Double, FWaist As Double, FSideWaist As modStructures.Point2d, LegLength As Double
    Private P0 As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d, P3 As modStructures.Point2d, P4 As modStructures.Point2d, P5 As modStructures.Point2d
    Private FrontFinLength As Double, SideFUDartPoint As modStructures.Point2d, SideBUDartPoint As modStructures.Point2d, SideWaistRightDart As modStructures.Point2d, SideWaistLeftDart As modStructures.Point2d, Int1 As modStructures.Point2d
    Private BWDart As Double, BustAdj As Double, BWaist As Double
    ' end module scope variables

    Friend Sub DressArmscyePrincessFront()
        ' Draws the armscye princess Front on lyUFront and Side Front on lyUSFront over an empire
        ' waist, the princess seam running from the armhole at ArmscyeTop straight to the bust
        ' point FUDartPoint. An exception is reported through GeneralError with this method's name
        ' and does not reach the caller, so pieces drawn before the failure stay on the drawing.
        Try
            ' Drawing calls from here go to the Front layer and colour until the switch to
            ' lyUSFront further down.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            '       For calculation purposes measurements at the A-Line Dress will be treated like Blouse Measurements.
            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            ' FUDartPoint is the bust point, the pivot of every LinePt call and the end of both
            ' princess seams below.
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)

            ' Besides the two side dart legs, this call fills FSideWaist and FArmDepth, which are
            ' shifted and pivoted in place further down, so it must come before those steps.
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideDartAngle is the angle at FUDartPoint between SideTop and SideBottom; every
            ' LinePt below turns points by this amount.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart

            HemAllowance = udtSetting.SeamAll
            ' The underarm point moves by twice BustAdj: BustAdj 0.25 moves FArmDepth.Y by 0.5.
            ' This runs before the LinePt pivot, so the shifted point is the one that gets
            ' rotated.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            ' CalcEmpireFrontDarts receives FrontFinLength while it still holds the dress waist
            ' length; GetEmpireFinLength further down overwrites it, so these two calls must stay
            ' in this order.
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Blousing comes off the side waist only after the dart calculation, so it moves the
            ' side seam end but not the dart legs copied next.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            ' The waist dart legs are copied from gdpEmpireFRDart and gdpEmpireFLDart only after
            ' CalcEmpireFrontDarts has run.
            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y
            ' From here FrontFinLength and BackFinLength hold the empire lengths, which the
            ' neckline, the grainline end and the piece layout use.
            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            '       Draw Collar - Call Draw Neckline in ModNecklines
            '       This aesthetic style line is the outline of the Under Collar and the Outer Collar of the complete closed Collar assembly.
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)

            ' NeckPt and ShoulderPt are read back from the shared front points after
            ' DrawNecklineFront, so this step must follow that call.
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first shifts the shoulder point 0.25 in Y; Locate then
            ' moves it ShoulderLength along the neck-to-shoulder line, away from NeckPt because
            ' the distance is negative, as the other Locate calls here measure from their first
            ' point toward their second. With ShoulderLength 0 the point stays where the neckline
            ' left it.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' gdFShLth keeps the final front shoulder length, measured after the extension above,
            ' for use outside this routine.
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            ' UarmMid is the point the upper armhole passes through, 0.125 in X and 0.75 in Y from
            ' the shoulder point; ArmscyeTop.X works out to ShoulderPt.X + 0.375 - FChestWidth, so
            ' ShoulderPt.X -5 with FChestWidth 6 gives -10.625.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop.Y is halfway between the shoulder and underarm heights plus FChestLevel:
            ' shoulder Y 16 and FArmDepth.Y 8 give 12 before the level offset.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight sits half the shoulder length plus ShoulderDartPos from the neck
            ' point: a 5-unit shoulder with ShoulderDartPos 0.5 puts it 3 from NeckPt.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Each LinePt keeps a point's distance from FUDartPoint and turns it by SideDartAngle
            ' about the bust point. ArmscyeBottom becomes the turned copy of ArmscyeTop, while
            ' LArmMid and FArmDepth are replaced by their own turned copies.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            Call modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            Call modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            Call modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The Front keeps the unturned shoulder and upper armhole, ending at ArmscyeTop, and
            ' its princess seam runs from there straight to the bust point.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            Call modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint)

            ' P0 and P1 lie 2 units from the bust point, along the princess seam and toward the
            ' right waist dart leg; the Side Front gets its own P0 and P1 at matching distances,
            ' so the markings line up when the two pieces are sewn.
            Call modCalculations.Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            ' Everything until the grainline goes to the Side Front layer and colour.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The Side Front's lower armhole uses the turned points, from ArmscyeBottom down to
            ' the turned FArmDepth.
            Call modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
            ' P2 sits 1.75 toward the left waist leg, just short of P1, so the arc from P0 through
            ' P2 to P1 rounds the Side Front's seam off before it reaches FUDartPoint.
            Call modCalculations.Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)
            Call modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            Call modFunctionCalls.AddArcBP(P0, P2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            ' The side seam is measured after the FArmDepth pivot and the Blousing shift; the Back
            ' routines read gdFSideseamLength to give their side seam the same length.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            ' The grainline sits at FArmDepth.X + 3 and runs from the underarm height to 3 past
            ' FrontFinLength.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call modMarkings.DrawGrainline(dpP0, dpP1)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            '       Assign FSideWaist coordinates to new GLB point used to draw locate line between wasit and hip
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            ' P1 still holds the point 2 units toward the left waist leg set above, and the
            ' waistline routine receives it with FUDartPoint, so changing P1 between here and the
            ' markings changes the waistline input.
            Call modEmpireWaistlines.EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = (ShoulderRight.X + 2)
            dpP0.Y = FArmDepth.Y - 1
            ' The label text reaches DrawStyleText and DrawText through gsPieceName, so it is set
            ' just before each call.
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = (FArmDepth.X + 4)
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)
            ' GetSeparatePiecesFrontOffset fills dpP0 with the shift, and only the Side Front
            ' layer moves; the Front stays where it was drawn.
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)

        Catch ex As System.Exception
            ' The handler reports the exception with this method's name and then returns normally
            ' to the caller.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub 'DressArmscyePrincessFront()

    ''' <summary>
    ''' Draws the armscye princess Back on lyUBack and Side Back on lyUSBack, the princess seam
    ''' curving from ArmscyeTop into the back dart point BUDartPoint. It has no error handler, so
    ''' exceptions reach the caller. It reads gdFSideseamLength and HemAllowance, which the Front
    ''' routines in this module write, so it expects DressArmscyePrincessFront to have run first.
    ''' </summary>
    Friend Sub DressArmscyePrincessBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        ' GetBackSideWaist takes the back chest, waist and hip just fetched, so it must follow
        ' those three calls.
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        ' Back pieces are laid out with center back at X = -gdBodyWidth, so the underarm point
        ' lies BChest from it: gdBodyWidth 20 and BChest 9.5 give X -10.5, at height Cb/2.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' No GetEmpireFinLength call follows in this routine, so BackFinLength stays the dress
        ' waist length for the dart calculation and the grainline end.
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' Places BArmDepth gdFSideseamLength from BSideWaist along the side seam, so the back and
        ' front side seams have the same length. This runs after the Blousing lift above.
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        '       Assign new Global BSideWaist coordinates to GLB point used to draw locate line between wasit and hip
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        '       Identify Neckline Coordinates
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        ' Layer and color are set again after DrawNecklineBack, so the following lines go to
        ' lyUBack whatever that routine left active.
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ' Shoulder and neck points are read from the shared back points after DrawNecklineBack has
        ' run.
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
        Call modDrawShoulderlines.DrawBackShoulderLine(NeckPt, ShoulderPt)
        ' The back mirrors the front offsets: UarmMid moves 0.125 the other way in X, and
        ' ArmscyeTop.X is ShoulderPt.X - 0.375 + BChestWidth, so ShoulderPt.X -15 with BChestWidth
        ' 6 gives -9.375.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        Call modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' dpP1, 0.1 and 0.25 off the dart point, is the middle point that bends the princess seam
        ' as it runs into BUDartPoint.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        '       mark accurately the Waistline of the Back Panel
        gActiveCAD.SetLayer(-1, lyUSBack)
        ' The Side Back gets its own lower armhole and a second copy of the same princess arc, so
        ' each layer still carries the full shared seam when SeparatePieces moves the layers apart
        ' below.
        gActiveCAD.SetColor(-1, colUSBack)
        Call modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        ' The side waist takes the underarm X, which makes the back side seam a vertical line; the
        ' shared gdpBSideWaist is updated with it so later waistline drawing sees the same point.
        If udtStyle.WaistFit = 3 Then ' if the side seam at the waist is fitted position to the underam location
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        ' The back grainline sits 2 units below BArmDepth.X, from the underarm height to 3 past
        ' BackFinLength.
        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 3
        Call modMarkings.DrawGrainline(dpP0, dpP1)

        ' EmpirePrincessBackWaistline takes no arguments; gdpBSideWaist is brought up to date
        ' before it runs.
        Call modEmpireWaistlines.EmpirePrincessBackWaistline()

        '       Add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' The Side Back moves by the offset, which is kept in gdSideBackXOffset, and the Back
        ' moves 3 further: an offset X of -12 puts the Back at -15, kept in gdBackXOffset.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)

        gdBackXOffset = dpP0.X

    End Sub ' end DressArmscyePrincessBack()

    ''' <summary>
    ''' Draws the shoulder princess Front and Side Front with the same measure and pivot steps as
    ''' the armscye style, except that the princess seam starts on the shoulder at ShoulderRight and
    ''' the Side Front's shoulder, upper armhole point and shoulder point are turned by
    ''' SideDartAngle as well.
    ''' </summary>
    Friend Sub DressShoulderPrincessFront()
        Try
            '       This version is taken and excerpted from Function GetGarmentRegion()
            '       For calculation purposes A-Line Dress measurements will be modified to be treated as Blouse Measurements.

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)
            ' HemAllowance is stored in the module field, which the Back routines later pass on to
            ' their neckline and closure calls.
            HemAllowance = udtSetting.SeamAll

            '       modified 9_12_11
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart

            ' BustAdj 0.375 here would shift the underarm by 0.75 before the pivot below turns it.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2

            ' As in the armscye style, the dart calculation uses the dress waist length, and
            ' GetEmpireFinLength switches FrontFinLength to the empire length only afterwards.
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y
            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            '       Draw Collar - Call Draw Neckline in ModNecklines
            '       This aesthetic style line is the outline of the Under Collar and the Outer Collar of the complete closed Collar assembly.
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            Call modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            Call modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            Call modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' ArmscyeTop is replaced by the turned ArmscyeBottom, so from here both names hold the
            ' same point and the whole Side Front armhole is drawn from turned points.
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            ' UarmMid and ShoulderPt are turned in place, while ShoulderRight stays unturned and
            ' its turned copy goes to ShoulderLeft. The Front uses ShoulderRight and the Side
            ' Front uses ShoulderLeft, so the two ends of the princess seam at the shoulder are a
            ' dart angle apart.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            Call modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            Call modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            Call modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' The Front's shoulder runs from the neck only as far as ShoulderRight, and its
            ' princess seam runs from there straight down to the bust point.
            Call modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            Call modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            ' Matching marks sit 2 units from the bust point on the shoulder seam and toward the
            ' right waist leg.
            Call modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            '       End Right Side Dart draw

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The Side Front's shoulder is the turned part from ShoulderLeft to ShoulderPt,
            ' followed by the full armhole drawn from the turned points.
            Call modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
            Call modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' As in the armscye style, P2 at 1.75 lets the arc from P0 to P1 round off the corner
            ' at the bust point on the Side Front.
            Call modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)
            Call modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            Call modFunctionCalls.AddArcBP(P0, P2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            ' Measured after the pivot and Blousing shift; the shoulder princess Back reads this
            ' value to match its side seam.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            '       Add Grainline
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call modMarkings.DrawGrainline(dpP0, dpP1)
            ' P1 here is the Side Front's point 2 units toward the left waist leg, passed on with
            ' the bust point.
            Call modEmpireWaistlines.EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = (ShoulderRight.X + 2)
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = (FArmDepth.X + 4)
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)
            ' Only the Side Front layer is moved by the computed offset.
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub 'dressShoulder()

    ''' <summary>
    ''' Draws the shoulder princess Back and Side Back with the princess seam starting at the back
    ''' shoulder dart. The lines that read gdpLeftBackDt, gdpRightBackDt and gdpBShoulderDtPt come
    ''' after CalcBackShoulderDarts and DrawNecklineBack. No error handler is present, so exceptions
    ''' reach the caller.
    ''' </summary>
    Friend Sub DressShoulderPrincessBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' The shared gdpBSideWaist is written before Locate moves BArmDepth; Locate moves only
        ' BArmDepth, so the stored side waist is not changed by it.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        '       Assign new Global BSideWaist coordinates to GLB point used to draw locate line between wasit and hip
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        ' BArmDepth is placed gdFSideseamLength from the side waist along the current side seam
        ' line, so the back side seam matches the front length written by
        ' DressShoulderPrincessFront.
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        '       Identify Dart Shape
        Call modDartCalculations.CalcBackShoulderDarts()
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The Back's shoulder is split at the dart: one line from the neck to the left dart leg
        ' and one from the dart point to the same leg, giving the Back its half of the shoulder
        ' dart.
        Call modFunctionCalls.AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        ' The middle point sits 0.25 from BUDartPoint in Y only, so the seam from the shoulder
        ' dart point bends into the back dart point.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The Side Back takes the other dart leg: shoulder dart point to the right leg, then the
        ' right leg to the outer shoulder point.
        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        Call modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
        ' The Side Back gets the whole back armhole in one call, followed by its own copy of the
        ' princess arc.
        Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        If udtStyle.WaistFit = 3 Then ' if the side seam at the waist is fitted position to the underam location
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        ' The grainline here sits 3 units below BArmDepth.X, one more than in the armscye style.
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        Call modMarkings.DrawGrainline(dpP0, dpP1)
        Call modEmpireWaistlines.EmpirePrincessBackWaistline()

        '       Add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' Side Back and Back separate as in the armscye routine, the Back 3 further than the Side
        ' Back offset.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)

        gdBackXOffset = dpP0.X

    End Sub 'DartShoulderBack()

    ''' <summary>
    ''' Draws the neckline princess Front and Side Front, the princess seam running from the bust
    ''' point up to the neckline. CalcUpperFrontDarts receives the points with SideDartAngle in
    ''' place of the LinePt sequence the other styles use. Exceptions are reported through
    ''' GeneralError and do not reach the caller.
    ''' </summary>
    Friend Sub DressNecklinePrincessFront()
        Try
            '       For calculation purposes measurements at the A-Line Dress will be treated like Blouse Measurements.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)

            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cb / 2
            HemAllowance = udtSetting.SeamAll

            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y
            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
            ' The shoulder, armhole and dart points passed here are the unturned ones just set;
            ' ShoulderRight, ShoulderLeft, ArmscyeBottom and the rest are used from here on.
            Call modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            ' The Front's princess seam ends at gdpNeckBottom and the Side Front's at gdpNeckTop;
            ' both are read after DrawNecklineFront and CalcUpperFrontDarts have run.
            Call modFunctionCalls.AddLineBP(FUDartPoint, gdpNeckBottom)
            Call modCalculations.Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' In this style the Side Front carries the shoulder line and the full armhole, so this
            ' routine gives the Front no shoulder or armhole lines of its own.
            Call modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            ' P0 lies 2 units from the bust point toward gdpNeckTop, so the Side Front's seam runs
            ' from the neckline to P0 and then arcs round to P1.
            Call modCalculations.Locate(FUDartPoint, gdpNeckTop, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)
            Call modFunctionCalls.AddLineBP(gdpNeckTop, P0)
            Call modFunctionCalls.AddArcBP(P0, P2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            ' Measured after the pivot and Blousing shift, for the neckline princess Back to
            ' match.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            '       Add Grainline
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call modMarkings.DrawGrainline(dpP0, dpP1)
            ' P1 is the point 2 units toward the left waist leg from the Side Front markings
            ' above.
            Call modEmpireWaistlines.EmpirePrincessFrontWaistline(P1, FUDartPoint)
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1

            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub ' end DressNecklinePrincessFront()

    ''' <summary>
    ''' Draws the neckline princess Back and Side Back; the princess seam runs straight from
    ''' BUDartPoint to the back dart legs gdpLeftBackDt and gdpRightBackDt, one leg per piece. No
    ''' error handler is present, so exceptions reach the caller.
    ''' </summary>
    Friend Sub DressNecklinePrincessBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        ' BArmDepth moves onto the side seam line so that the back side seam is gdFSideseamLength
        ' long, the value DressNecklinePrincessFront stored.
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ' The Back gets the seam to the left dart leg and the Side Back, after the layer switch,
        ' the seam to the right leg, each marked at BUDartPoint.
        Call modFunctionCalls.AddLineBP(BUDartPoint, gdpLeftBackDt)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        Call modFunctionCalls.AddLineBP(BUDartPoint, gdpRightBackDt)

        ' The back shoulder line is drawn on the Side Back layer from the shared neck and shoulder
        ' points.
        Call modDrawShoulderlines.DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The whole back armhole goes on the Side Back layer, built from the offsets computed just
        ' above.
        Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)
        Call modMarkings.FilledCircleMarking(BUDartPoint)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 3
        Call modMarkings.DrawGrainline(dpP0, dpP1)
        Call modEmpireWaistlines.EmpirePrincessBackWaistline()

        '       Add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' Side Back moves by the offset and the Back 3 further, both offsets kept in the shared
        ' values.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)

        gdBackXOffset = dpP0.X

    End Sub ' end DressNecklinePrincessBack()

    Friend Sub DressPrincessPanelFront()
        ' Draws three front pieces: the Front, the Front Center Panel on lyUSFront and the Side
        ' Front on lyUSSFront. Unlike the empire routines, this one keeps the dress waist length and
        ' takes Blousing off the fin lengths instead of the side waist.
        Try
            ' Exceptions in this routine are caught and reported through GeneralError with its
            ' method name, as in the other Front routines.
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)

            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)
            ' Every point placed at FrontFinLength below, the four waist dart legs and the
            ' center-front waist, moves with this shift.
            FrontFinLength = FrontFinLength - udtSetting.Blousing
            BackFinLength = BackFinLength - udtSetting.Blousing

            HemAllowance = udtSetting.SeamAll

            ' With no torso darts both dart halves are zero, so each pair of waist legs collapses
            ' onto one X; otherwise FHip 10 and FWaist 7.5 give (10 - 0.75 - 7.5) / 4 = 0.4375.
            If udtStyle.NumFTorsoDarts = 0 Then
                FWDart = 0
            Else
                FWDart = (FHip - 0.75 - FWaist) / 4
            End If

            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart

            ' The empire dart call still fills FSideWaist, which this routine uses for the side
            ' seam; it is called with the shortened FrontFinLength.
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)  ' Note by lowering the armhole depth
            Depth = udtMeas.Cb / 2 ' flag FMNv2
            ' The Front's waist legs sit FWDart either side of the bust point's X on the
            ' waistline: FUDartPoint.X -4 with FWDart 0.4375 gives -3.5625 and -4.4375.
            WaistRightDart.X = FUDartPoint.X + FWDart
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - FWDart
            WaistLeftDart.Y = FrontFinLength

            ' The side panel seam has the same leg spread moved 3 units lower in X, so the Front
            ' Center Panel between the two seams is 3 - 2 * FWDart wide at the waist.
            SideWaistLeftDart.X = FUDartPoint.X - 3 - FWDart
            SideWaistLeftDart.Y = FrontFinLength
            SideWaistRightDart.X = FUDartPoint.X - 3 + FWDart
            SideWaistRightDart.Y = FrontFinLength
            SideFUDartPoint.X = FUDartPoint.X - 3
            ' The side seam's top point sits UFDartLength + 1 from the bust point in Y.
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1

            ' The neckline is drawn with the shortened FrontFinLength.
            Call modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            Call modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            Call modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            Call modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            '       Upper Princess Line for the Side Panels extends from shoulder to armhole.
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            Call modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            Call modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            '       Modified 8_29_11 to cascade darts
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderLeft is the turned copy of ShoulderRight; the Front ends its shoulder at
            ' ShoulderRight and the center panel starts at ShoulderLeft.
            Call modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' The Front is bounded by the neck to ShoulderRight, then down to the bust point and
            ' on to the right waist leg.
            Call modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            Call modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)

            '       Draw Center Waist to Side Waist Dart Line
            Call modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)

            ' Marks sit 2 units from the bust point on each Front seam.
            Call modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            '       End Right Side Dart draw

            '       Draw Hem Flat the Dart Hem Facing for Side waist to Center waist darts

            '       modID 05 05 PPP
            dpP0.X = 0
            ' The waist line runs from the right waist leg to center front at X 0; both ends share
            ' a Y, so SideWaistRightLength is the distance of WaistRightDart.X from 0, 3.5625 in
            ' the example above.
            dpP0.Y = WaistRightDart.Y
            Call modFunctionCalls.AddLineBP(WaistRightDart, dpP0)
            Dim SideWaistRightLength As Double = modCalculations.LINELENGTH(WaistRightDart, dpP0)

            ' Center panel lines go to lyUSFront from here.
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)

            Call modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)

            '       Draw Armhole details
            Call modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' The center panel gets the same P0, P2, P1 corner arc at the bust point as the other
            ' styles, measured toward ShoulderLeft and the left waist leg.
            Call modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)
            Call modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            ' Unlike the empire styles, this dart leg also gets a straight segment from the waist
            ' leg up to P1 before the arc.
            Call modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            Call modFunctionCalls.AddArcBP(P0, P2, P1)
            Call modMarkings.FilledRectangleMarking(P0)
            Call modMarkings.FilledRectangleMarking(P1)

            ' The center panel's grainline sits 2 units below the left waist leg in X and starts
            ' at P0's height.
            dpP0.X = WaistLeftDart.X - 2
            dpP0.Y = P0.Y

            dpP1.X = WaistLeftDart.X - 2
            dpP1.Y = FrontFinLength + 1

            Call modMarkings.DrawGrainline(dpP0, dpP1)

            ' The center panel's outer seam runs from the turned ArmscyeBottom to the side seam's
            ' top point, down to its right waist leg, then along the waist back to WaistLeftDart.
            Call modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            Call modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistRightDart)
            Call modMarkings.FilledRectangleMarking(ArmscyeBottom)
            Call modMarkings.FilledRectangleMarking(SideFUDartPoint)
            Call modFunctionCalls.AddLineBP(SideWaistRightDart, WaistLeftDart)
            ' Both ends share the waist Y, so the length is 3 - 2 * FWDart: 2.125 with FWDart
            ' 0.4375.
            Dim SideFrontLeng As Double = modCalculations.LINELENGTH(SideWaistRightDart, WaistLeftDart)

            ' The side panel goes to its own layer, lyUSSFront.
            gActiveCAD.SetLayer(-1, lyUSSFront)
            gActiveCAD.SetColor(-1, colUSSFront)
            ' The side panel repeats the seam from ArmscyeBottom to SideFUDartPoint, so each layer
            ' keeps a full copy after separation, and then takes the left leg down to the waist.
            Call modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            Call modMarkings.FilledRectangleMarking(SideFUDartPoint)
            Call modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistLeftDart)

            Call modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            '       NOte: watch for this if used in production
            If udtStyle.FWaistStyle = 1 Then FSideWaist.Y = FrontFinLength
            ' Measured after the optional FWaistStyle 1 move just above, so in that case the Back
            ' matches its side seam to a seam ending on the waistline height.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            Call modFunctionCalls.AddLineBP(SideWaistLeftDart, FSideWaist)
            ' The above command adds a Line from SideWaistLeftDart to Fsidewaist
            ' what's going on her is a  wedge of tissue is being removed here.  the half front and the Center Front are being added
            Dim SideWaistFrontLeng As Double = modCalculations.LINELENGTH(SideWaistLeftDart, FSideWaist)
            ' The front waist total adds the three segments: 3.5625 on the Front, 2.125 on the
            ' center panel and, say, 2 on the side panel give 7.6875.
            gdFStWaistLen = SideWaistRightLength + SideFrontLeng + SideWaistFrontLeng
            ' we need to Go from ArmscyeBottom to Fsidewaist.
            ' everything from ArmscyeBottom to SideWaistLeftDart is ignored

            '       Reference this observation note to part of the inquiry to recalculate side waist if
            '       taken off the front body bloc.

            '       Added Grainline
            dpP0.X = SideWaistLeftDart.X - 1.5
            ' The side panel's grainline sits 1.5 below its left waist leg in X, from the underarm
            ' height to 1 past the waist.
            dpP0.Y = FArmDepth.Y

            dpP1.X = SideWaistLeftDart.X - 1.5
            dpP1.Y = FrontFinLength + 1
            Call modMarkings.DrawGrainline(dpP0, dpP1)

            '       Add piece identifiaction
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = SideWaistRightDart.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            Call modText.DrawText(dpP0, lyUSFront)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSSFront, colUSSFront, True)
            ' The center panel moves by the offset and the side panel 3 further; the Front stays
            ' where it was drawn.
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)
            dpP0.X = dpP0.X - 3
            Call modMarkings.SeparatePieces(lyUSSFront, dpP0)
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub ' end DressPrincessPanelFront()
    ''' <summary>
    ''' Draws the panel-style Back on lyUBack, Back Center Panel on lyUSBack and Side Back on
    ''' lyUSSBack, mirroring DressPrincessPanelFront with the side panel seam 3 units higher in X
    ''' than the back dart, and sums the back waist into gdBStWaistLen. No error handler is present,
    ''' so exceptions reach the caller.
    ''' </summary>
    Friend Sub DressPrincessPanelBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        ' Blousing is taken off both fin lengths, so the back waist legs below sit on the
        ' shortened waistline.
        FrontFinLength = FrontFinLength - udtSetting.Blousing
        BackFinLength = BackFinLength - udtSetting.Blousing

        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2

        ' With no back torso darts BWDart is zero; otherwise a back dart width of 1.5 from
        ' GetBackDartWidth gives a quarter, 0.375, on each side of the leg pairs.
        If udtStyle.NumBTorsoDarts = 0 Then
            BWDart = 0
        Else
            BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
            BWDart = BWDart / 4
        End If

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        '       Adjust the BSidePanels by the Blousing Measurements
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        '       assign new Global BSidWaist value is related to wasit ease in Princess panel garments.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        ' BArmDepth is moved onto the side seam line so that the back side seam is
        ' gdFSideseamLength long, as written by DressPrincessPanelFront.
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The back waist legs sit BWDart either side of BUDartPoint.X at BackFinLength.
        WaistRightDart.X = BUDartPoint.X + BWDart
        WaistRightDart.Y = BackFinLength

        WaistLeftDart.X = BUDartPoint.X - BWDart
        WaistLeftDart.Y = BackFinLength

        '       Give dart values to new variables
        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart
        ' The side panel's legs are the same spread moved 3 units up in X, and SideBUDartPoint
        ' keeps the dart point's Y.
        SideWaistLeftDart.Y = BackFinLength
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart
        SideWaistRightDart.Y = BackFinLength
        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y

        '       Identify Dart Shape
        Call modDartCalculations.CalcBackShoulderDarts()
        ' The back dart legs and shoulder dart point are read after CalcBackShoulderDarts and
        ' DrawNecklineBack have run.
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ' Among the Back routines only this one takes Armdrop off ArmscyeTop.Y directly: shoulder
        ' Y 17, BArmDepth.Y 8, BChestLevel 0 and Armdrop 0.5 give 12.
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

        Call modFunctionCalls.AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        ' The Back runs from the neck to the left shoulder dart leg, then from the dart point down
        ' past BUDartPoint to the left waist leg.
        Call modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        dpP0.X = -gdBodyWidth
        dpP0.Y = WaistLeftDart.Y
        Call modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)
        ' The waist line ends at center back, X = -gdBodyWidth, so SideBackLenLeft is
        ' WaistLeftDart.X + gdBodyWidth: -14 with gdBodyWidth 20 gives 6.
        Dim SideBackLenLeft As Double = modCalculations.LINELENGTH(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The Back Center Panel takes the right shoulder dart leg, the upper armhole and the dart
        ' line to the right waist leg.
        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        Call modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
        Call modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        Call modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        '       Draw grainline and Seamline on the Back Center Panel
        dpP0.X = WaistRightDart.X + 1
        ' The center panel's grainline starts at ArmscyeTop's height, 1 unit above
        ' WaistRightDart.X.
        dpP0.Y = ArmscyeTop.Y

        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 1
        Call modMarkings.DrawGrainline(dpP0, dpP1)

        ' The center panel's outer seam runs from ArmscyeTop to the side seam's top point and down
        ' to its left waist leg; the waist line closes it back at WaistRightDart.
        Call modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        Call modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        Call modMarkings.FilledCircleMarking(ArmscyeTop)
        Call modFunctionCalls.AddLineBP(WaistRightDart, SideWaistLeftDart)
        ' Both ends share the waist Y, so the length is 3 - 2 * BWDart: 2.25 with BWDart 0.375.
        Dim SideBackLenRight As Double = modCalculations.LINELENGTH(WaistRightDart, SideWaistLeftDart)

        gActiveCAD.SetLayer(-1, lyUSSBack)
        gActiveCAD.SetColor(-1, colUSSBack)
        ' The Side Back repeats the seam from ArmscyeTop to SideBUDartPoint on its own layer and
        ' takes the right leg to the waist.
        Call modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        Call modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistRightDart)

        '       Identify new piece sections
        Call modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        '       Side Back Princess Panel extends from waist to armhole
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        ' gdpBSideWaist is written after the optional WaistFit 3 move, so it holds the side waist
        ' actually drawn.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        Call modFunctionCalls.AddLineBP(SideWaistRightDart, BSideWaist)
        Dim SideWaistBackLeng As Double = modCalculations.LINELENGTH(SideWaistRightDart, BSideWaist)
        ' The back waist total adds the three segments: 6 + 2.25 + a 2.5 side segment give 10.75.
        gdBStWaistLen = SideBackLenLeft + SideBackLenRight + SideWaistBackLeng

        dpP0.X = BArmDepth.X - 2 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2 : dpP1.Y = BackFinLength + 1
        Call modMarkings.DrawGrainline(dpP0, dpP1)

        '       Add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add piece identifiaction
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSSBack, colUSSBack, True)
        ' Three layers separate in steps: Side Back by the offset, center panel 3 further, Back 6
        ' further; an offset X of -12 leaves gdSideBackXOffset -12 and gdBackXOffset -18.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub ' end DressPrincesssPanelBack()

    ''' <summary>
    ''' Draws the ruched inset Front and Side Front. The Front's center edge comes from
    ''' DrawAlternateCenterFront starting at P0, its princess seam starts where a horizontal line
    ''' through P0 meets the shoulder-to-bust line, and a horizontal line at height RuchingExt runs
    ''' back to center front. Exceptions are reported through GeneralError.
    ''' </summary>
    Friend Sub DressRuchedInsetFront()
        ' CutOn holds True so that the Select Case below tests udtStyle.Ruching against True; the
        ' local P0 hides the module's P0 inside this routine.
        Dim CutOn As Boolean = True
        Dim P0 As modStructures.Point2d
        Dim RuchingExt As Double = 0

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)
            HemAllowance = udtSetting.SeamAll

            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)  ' Note by lowering the armhole depth
            Depth = udtMeas.Cb / 2 ' flag FMNv2
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y
            Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)

            '       If Ruched then locate the Ruched point at the Side Armhole position
            P0.X = 0
            ' When Ruching is True, P0 sits at center front at Cf - FNeckDepth and RuchingExt is
            ' -(Cf / 2), so Cf 15 gives -7.5; otherwise P0 is at the armhole-level height less
            ' Armdrop and RuchingExt is the empire FrontFinLength.
            Select Case udtStyle.Ruching
                Case CutOn
                    RuchingExt = -(udtMeas.Cf / 2)
                    P0.Y = (udtMeas.Cf - udtSetting.FNeckDepth)

                Case Else
                    ' This branch reads gdpFShldPt before this routine draws any neckline or
                    ' center front, so it uses the shoulder point stored by earlier drawing code.
                    P0.Y = (gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel) - udtSetting.Armdrop
                    RuchingExt = FrontFinLength

            End Select
            ' fnBoleroLapel2 used for the Ruched Blouse example

            Call modNecklineClosuresFront.DrawAlternateCenterFront(P0, RuchingExt, FExtension, HemAllowance, lyUFront, colUFront)

            ' NeckPt and ShoulderPt are read from the shared front points after
            ' DrawAlternateCenterFront has run.
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            '       Needed subject to Measurement set
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            '       Flip the Horizontal Upper Princess Line for the Side Panels to extend from shoulder to armhole,  1st quadrant
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            Call modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            Call modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            Call modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            '       Upper Princess Line for the Side Panels extends from shoulder to armhole.
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            Call modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            Call modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            Call modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' dpP1 at X -20 makes a horizontal line through P0, and FindInt replaces ShoulderRight
            ' with where that line meets the line from ShoulderRight to the bust point, so the
            ' Front's princess seam starts at P0's height.
            dpP1.X = -20
            dpP1.Y = P0.Y
            Call modCalculations.FindInt(P0, dpP1, ShoulderRight, FUDartPoint, ShoulderRight)

            ' The Front's edge runs from the center front point P0 across to the new ShoulderRight
            ' and then down the princess seam to the bust point.
            Call modFunctionCalls.AddLineBP(P0, ShoulderRight)
            Call modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            ' A vertical line drops from the bust point to the empire waistline.
            dpP0.X = FUDartPoint.X : dpP0.Y = FrontFinLength

            '       Note replaces excepiton line for Side Waist to Center waist line.
            Call modFunctionCalls.AddLineBP(FUDartPoint, dpP0)

            '       Draw Ruched Line at Bust Dart Line
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P1, 2 units toward the left waist leg, is the start of the waistline drawn further
            ' down.
            dpP0.X = FUDartPoint.X : dpP0.Y = P1.Y

            ' The right waist leg is marked on the Front layer.
            Call modMarkings.RectangleMarking(WaistRightDart) ' frontSide

            '       Ruched Garment Line at Bust Waist  Dart
            If udtStyle.Ruching = True Then
                ' With ruching, a second vertical line runs at the bust point's X from the
                ' waistline to RuchingExt.
                dpP0.X = FUDartPoint.X : dpP0.Y = FrontFinLength
                dpP1.X = FUDartPoint.X : dpP1.Y = RuchingExt
                Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            End If

            ' A horizontal line at height RuchingExt runs from the bust point's X to center front
            ' at X 0.
            dpP0.X = FUDartPoint.X : dpP0.Y = RuchingExt
            dpP1.X = 0 : dpP1.Y = RuchingExt
            Call modFunctionCalls.AddLineBP(dpP0, dpP1)

            '       Draw Armhole details
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            Call modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)

            ' ArmholeType 3 draws the whole front armhole in one call; any other value draws the
            ' upper and lower parts separately from the same points.
            Select Case udtStyle.ArmholeType
                Case 3
                    '       Draw the full circumference of the front armhole
                    Call modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

                Case Else
                    '       Draw the full circumference of the front armhole
                    Call modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    Call modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)

            End Select

            ' The left waist leg is marked on the Side Front layer, and the Side Front's princess
            ' seam runs from the turned ShoulderLeft to the bust point.
            Call modMarkings.RectangleMarking(WaistLeftDart)
            '       Draw Line for the Center Front using the Bust Waist Dart
            Call modFunctionCalls.AddLineBP(ShoulderLeft, FUDartPoint)

            '       Draw Line for the Side Front Panel 
            dpP0.X = WaistLeftDart.X : dpP0.Y = FrontFinLength
            ' The Side Front's seam continues from the bust point to the left leg's X at the
            ' waistline.
            Call modFunctionCalls.AddLineBP(FUDartPoint, dpP0)

            '       Assign waistlength global value
            If udtStyle.WaistFit = 3 Then
                ' With WaistFit 3 the side waist takes the underarm X, making the front side seam
                ' vertical before it is measured.
                FSideWaist.X = FArmDepth.X
            End If

            ' Measured after the optional WaistFit move, for the ruched inset Back to match.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            '       Add Grainline
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call modMarkings.DrawGrainline(dpP0, dpP1)

            'waistline
            dpP0.X = P1.X : dpP0.Y = FrontFinLength
            ' The waistline runs from P1's X at the waist height to the side waist.
            Call modFunctionCalls.AddLineBP(dpP0, FSideWaist)

            ' Both front waist totals are set straight to FWaist here instead of being summed from
            ' segments as in the panel routine.
            gdFWaistLength = FWaist
            gdFStWaistLen = gdFWaistLength

            '       add piece identifiaction
            '       fnames - 2nd quadrant
            dpP0.X = ShoulderRight.X + 2 : dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)

            ' ULength 2 adds the front belt before the Side Front is moved, so the belt drawing is
            ' not shifted with it.
            If udtStyle.ULength = 2 Then Call modPeplumStyles.BeltFront()
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub ' end DressRuchedInsetFront()

    ''' <summary>
    ''' Draws the ruched inset Back and Side Back; the center back edge comes from
    ''' DrawAlternateCenterBack starting at PtOne, and the Back's top edge is an arc from PtOne to
    ''' the left back dart leg. No error handler is present, so exceptions reach the caller.
    ''' </summary>
    Friend Sub DressRuchedInsetBack()

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        ' The empire fin lengths are taken before any drawing, so the center back edge and the
        ' grainline end use them.
        Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        Dim PtOne As modStructures.Point2d

        PtOne.X = -gdBodyWidth
        ' PtOne sits on center back at Cb - BNeckDepth.
        PtOne.Y = udtMeas.Cb - udtSetting.BNeckDepth
        Call modNecklineClosuresBack.DrawAlternateCenterBack(PtOne, BackFinLength, HemAllowance, 0, lyUBack, colUBack)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        '       insert from Empire Waistline "fnANNBackLF"
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' BArmDepth moves onto the side seam line so that its length is gdFSideseamLength, written
        ' by the ruched inset Front.
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        '       End of empire waistline source
        '   End  of mod # 116 (Empire Line) middle

        '       Identify Dart Shape
        Call modDartCalculations.CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The arc's middle point sits 0.25 from center back at PtOne's height, so the top edge
        ' leaves center back almost level before curving to the dart leg.
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = PtOne.Y
        Call modFunctionCalls.AddArcBP(PtOne, dpP1, gdpLeftBackDt)

        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)

        Call modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        Call modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
        ' ArmholeType 3 draws the whole back armhole in one call; other values draw the upper and
        ' lower parts separately.
        Select Case udtStyle.ArmholeType
            Case 3
                Call modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth, UarmMid, ArmscyeTop)

            Case Else

                Call modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                Call modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        End Select

        dpP1.X = BUDartPoint.X : dpP1.Y = BUDartPoint.Y + 0.25
        Call modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)
        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        ' gdpBSideWaist is written after the optional WaistFit 3 move and before the waistline
        ' routine runs.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        Call modMarkings.DrawGrainline(dpP0, dpP1)
        Call modEmpireWaistlines.EmpirePrincessBackWaistline()

        '       Add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' ULength 2 adds the back belt before the layers are moved.
        If udtStyle.ULength = 2 Then Call modPeplumStyles.BeltBack()
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub ' end DressRuchedInsetBack()

    ''' <summary>
    ''' Draws the dartless ruched side Front and then calls DressRuchedSideBack with the front
    ''' armhole top; that routine draws the Back and calls DressRuchedSidePanel, so this one call
    ''' produces all three pieces.
    ''' </summary>
    Friend Sub DressRuchedSideFront()

        '       used for all Ruched Side Dresses including Bra2Minidress

        Try
            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Cf 15 and Cb 16.5 give Depth = 15 - 5.5 - 1.75 = 7.75.
            Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1.75  ' 1_5
            ' FChest is a quarter of the larger of hip plus ease and chest plus ease: hip 38 + 2
            ' against chest 36 + 2 gives 40 / 4 = 10.
            If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
                FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
            Else
                FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            End If

            FArmDepth.X = -FChest
            ' BustAdj is not fetched in this routine, so this term uses the value left by the last
            ' routine that called BustCupAdjustment, or zero if none has.
            FArmDepth.Y = Depth - udtSetting.Armdrop + (BustAdj * 2)
            'End of Armscye setup
            DartWidth = 0.375 ' the length of the corrective neckline dart
            HemAllowance = udtSetting.SeamAll

            ' Angle 0 is passed where the other routines pass SideDartAngle, since this style
            ' computes no side dart.
            Call modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, lyUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y ' Note new point names replace the existing points names NeckTop & NeckBottom at the Outer Collar location.

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            '       Create a left to right construction line for layout purposes
            '       Create Armhole Radiusracing from ArmTop to Shoulder Point
            LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

            '       Needed for darts shoulder in princess panels.
            Call modFunctionCalls.AddLineBP(ShoulderPt, NeckPt)
            ' The upper armhole is one arc from the shoulder through UarmMid to ArmscyeTop.
            Call modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            ' gdFArmTop holds that arc's length; DressRuchedSidePanel adds the lower arc to it to
            ' get gdFArmLength.
            gdFArmTop = modCalculations.LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            Call modMarkings.FilledRectangleMarking(ArmscyeTop)
            '       Add the remainder of the Resulting line segments from front & sides.
            '       Get armtops arc Lenght
            '       Set radius & Create arc at Hemline extending to underarm

            dpP1.X = ArmscyeTop.X + 0.05 : dpP1.Y = ArmscyeTop.Y - 0.25 '+/- 1/4"
            ' The side edge is an arc from the hem up to ArmscyeTop through a point 0.05 in X and
            ' 0.25 in Y away from it, a nearly straight edge that the Side Panel meets.
            dpP2.X = ArmscyeTop.X : dpP2.Y = FrontFinLength
            Call modFunctionCalls.AddArcBP(dpP2, dpP1, ArmscyeTop)
            '       Prepare hemline by adding ruching
            dpP0.X = 0 : dpP0.Y = FrontFinLength
            ' The hem runs from center front to the side edge, so gdFHemline is the distance of
            ' ArmscyeTop.X from 0 before DressRuchedSidePanel adds half the panel's hem.
            dpP1.X = ArmscyeTop.X : dpP1.Y = FrontFinLength
            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            gdFHemline = modCalculations.LINELENGTH(dpP0, dpP1)

            ' The label sits halfway between center front and the side edge at armhole height.
            dpP0.X = ArmscyeTop.X / 2 : dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)

            If udtStyle.BeltedFront = True Or udtStyle.ULength = 2 Then Call modPeplumStyles.BeltFront()

            ' The Back and Side Panel run inside this routine's Try, so their exceptions are
            ' reported under DressRuchedSideFront's name.
            Call DressRuchedSideBack(ArmscyeTop)

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub ' end DressRuchedSideFront()

    ''' <summary>
    ''' Draws the ruched side Back and passes both armhole tops on to DressRuchedSidePanel.
    ''' HemAllowance is not assigned here, so DrawNecklineBack gets the value DressRuchedSideFront
    ''' stored.
    ''' </summary>
    Friend Sub DressRuchedSideBack(ByVal FArmPoint As modStructures.Point2d)
        Dim BArmPoint As modStructures.Point2d

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)

        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)

        Depth = udtMeas.Cb / 2 'FMNv2 +/- .5"
        ' Because Depth is Cb / 2, CbWaist works out to 1.
        CbWaist = (Depth + 1) - (udtMeas.Cb / 2) 'flag FMNv2   CbWaist
        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            BChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Cb 16 and Armdrop 0.5 give BArmDepth.Y = 8 - 1 - 0.5 = 6.5.
        BArmDepth.Y = Depth - CbWaist - udtSetting.Armdrop ' Set the DepthMeasirement value here

        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y

        Call modDrawShoulderlines.DrawBackShoulderLine(gdpBNeckPt, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UarmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        '       Create Armhole Radius from ArmTop to Shoulder Point
        '       Get armtops arc Length
        Call modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' gdBArmTop holds the upper back armhole arc length, completed by the Side Panel.
        gdBArmTop = modCalculations.LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        Call modMarkings.FilledCircleMarking(ArmscyeTop)
        dpP1.X = ArmscyeTop.X - 0.05
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' The back side edge mirrors the front one, its middle point 0.05 the other way in X.
        dpP2.X = ArmscyeTop.X : dpP2.Y = BackFinLength
        Call modFunctionCalls.AddArcBP(dpP2, dpP1, ArmscyeTop)
        '       Prepare hemline by adding ruching
        dpP0.X = -gdBodyWidth : dpP0.Y = BackFinLength
        dpP1.X = ArmscyeTop.X : dpP1.Y = BackFinLength
        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        '       Separate the front & back groups
        dpP0.X = ArmscyeTop.X * 0.67 : dpP0.Y = 0
        ' The Back moves by 0.67 of ArmscyeTop.X: -9 gives -6.03, kept in gdBackXOffset.
        Call modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X

        ' BArmPoint copies ArmscyeTop's drawn coordinates, which the move above leaves unchanged.
        BArmPoint.X = ArmscyeTop.X : BArmPoint.Y = ArmscyeTop.Y
        Call DressRuchedSidePanel(FArmPoint, BArmPoint)
        ' The back belt is added after the Side Panel has been drawn and moved.
        If udtStyle.BeltedBack = True Or udtStyle.ULength = 2 Then Call modPeplumStyles.BeltBack()

    End Sub ' end DressRuchedSideBack()

    ''' <summary>
    ''' Draws the Side Panel on lyUSFront between the front and back armhole tops, joining both
    ''' lower armhole arcs at FArmDepth and finishing the armhole and hem totals. It reads FArmDepth
    ''' and BArmDepth, module fields set by DressRuchedSideFront and DressRuchedSideBack, so it must
    ''' run after them.
    ''' </summary>
    Friend Sub DressRuchedSidePanel(ByVal FArmPoint As modStructures.Point2d, ByVal BArmPoint As modStructures.Point2d)
        ' this proc is used with the Side Panel Dress based pon Panel Tangerine

        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' FChest is recomputed with the same larger-of rule as in DressRuchedSideFront.
        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If
        ' LegLength is the vertical drop from the front armhole top to the hem height.
        dpP1.X = FArmPoint.X : dpP1.Y = FrontFinLength
        LegLength = modCalculations.LINELENGTH(FArmPoint, dpP1)

        '       Expirimental code
        If udtStyle.Ruching = True Then
            ' With ruching, FrontFinLength becomes -(2 * LegLength - Cf): LegLength 20 and Cf 15
            ' give -25. The module field keeps this value after the routine ends.
            FrontFinLength = -((LegLength * 2) - udtMeas.Cf)
        End If

        '       Draw upper side shell
        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP1.X = FArmPoint.X - 0.05 : dpP1.Y = FArmPoint.Y - 0.25
        ' The front lower armhole arcs from the front armhole top through a point just off it down
        ' to the underarm point.
        Call modFunctionCalls.AddArcBP(FArmPoint, dpP1, FArmDepth)
        gdFArmBot = modCalculations.LENGTHOFARC(FArmPoint, dpP1, FArmDepth)
        ' gdFArmLength is the upper arc from the Front plus this lower arc.
        gdFArmLength = gdFArmTop + gdFArmBot
        ' Draw rectangle at the Left side of the panel over the curve
        '       Add the remainder of the resulting line segments from front & sides.
        '       get armtops arc length
        '       Set radius & Create arc at Hemline extending to underarm
        '       The variable "P3" is the name of the Armtop point given to the corner on the Front Body Bloc
        Call modMarkings.FilledRectangleMarking(FArmPoint)
        '       add lenght from front armtop to hemline
        dpP1.X = FArmPoint.X : dpP1.Y = FrontFinLength
        Call modFunctionCalls.AddLineBP(FArmPoint, dpP1)
        ' The offset brings the back underarm onto the front one: FArmDepth.X -10 and BArmDepth.X
        ' -10.5 give 0.5, after which BArmDepth.X equals FArmDepth.X and BArmPoint moves by the
        ' same 0.5.
        Dim OffsetBackArm As Double = FArmDepth.X - BArmDepth.X
        BArmDepth.X = BArmDepth.X + OffsetBackArm
        BArmPoint.X = BArmPoint.X + OffsetBackArm
        dpP1.X = BArmPoint.X + 0.05 : dpP1.Y = BArmPoint.Y - 0.25
        ' The back lower arc also ends at FArmDepth, so both armhole curves meet at one underarm
        ' point on the panel.
        Call modFunctionCalls.AddArcBP(BArmPoint, dpP1, FArmDepth)
        gdBArmBot = modCalculations.LENGTHOFARC(BArmPoint, dpP1, FArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call modMarkings.FilledCircleMarking(BArmPoint)
        '       add lenght from back armtop to hemline mod # 030
        dpP0.X = BArmPoint.X : dpP0.Y = 0
        ' The back edge drops to FrontFinLength, the same hem height as the front edge, so the hem
        ' line below is level.
        dpP1.X = BArmPoint.X : dpP1.Y = FrontFinLength
        Call modFunctionCalls.AddLineBP(BArmPoint, dpP1)
        '       add bottom line "hem"
        dpP0.X = FArmPoint.X : dpP0.Y = FrontFinLength
        dpP1.X = BArmPoint.X : dpP1.Y = FrontFinLength
        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
        ' LegLength now holds the panel's hem width, half of which goes to each of the front and
        ' back hem totals.
        LegLength = modCalculations.LINELENGTH(dpP0, dpP1)
        dpP1.X = FArmDepth.X : dpP1.Y = FArmDepth.Y - 0.25
        ' The notch at the underarm runs 0.25 in Y from FArmDepth.
        Call modMarkings.DrawNotch(FArmDepth, dpP1)
        '       Add grainline mod id: 030
        dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y - 1
        dpP1.X = FArmDepth.X : dpP1.Y = FrontFinLength + 2
        Call modMarkings.DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)

        ' A panel hem of 6 adds 3 to gdFHemline and 3 to gdBHemline.
        gdFHemline = gdFHemline + (LegLength / 2)
        gdBHemline = gdBHemline + (LegLength / 2)
        dpP0.X = BArmPoint.X + 1 : dpP0.Y = FArmDepth.Y - 2
        gsPieceName = "Side Panel"
        Call modText.DrawText(dpP0, lyUSFront)

        '       Separate the front & back groups
        dpP0.X = -(4 + (udtSetting.ChestEase / 2)) : dpP0.Y = 0
        ' The panel moves by -(4 + ChestEase / 2): ChestEase 2 gives -5.
        Call modMarkings.SeparatePieces(lyUSFront, dpP0)

    End Sub ' end DressRuchedSidePanel()

    ''' <summary>
    ''' Draws the bandeau Front and Side Front, whose top edge is a straight line one unit above the
    ''' underarm instead of a shoulder and armhole; DrawAlternateCenterFront draws the center front
    ''' edge from that height. Exceptions are reported through GeneralError.
    ''' </summary>
    Friend Sub DressBandeauShoulderPrincessFront()
        Try
            Dim CenterFrontPt As modStructures.Point2d

            gActiveCAD.SetLayer(-1, lyUFront)
            gActiveCAD.SetColor(-1, colUFront)
            ' FExtension is the module field DrawAlternateCenterFront receives both here and in
            ' DressRuchedInsetFront.
            Call modNecklineCalculations.GetExtensions(FExtension, 0)
            Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call modDartCalculations.BustCupAdjustment(BustAdj)
            Call modDartCalculations.GetChest(FChest, BChest)
            Call modDartCalculations.GetWaist(FWaist, BWaist)
            Call modDartCalculations.GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            Call modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)   ' Calculate the angle of the Side Dart
            ' The underarm point moves 0.5 in X and 0.5 plus twice BustAdj in Y: BustAdj 0.25
            ' gives a Y shift of 1.
            FArmDepth.X = FArmDepth.X + 0.5
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) + 0.5
            Depth = udtMeas.Cb / 2 ' flag FMNv2
            Call modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X : WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X : WaistLeftDart.Y = gdpEmpireFLDart.Y

            ' No neckline is drawn in this routine, so NeckPt and ShoulderPt take whatever
            ' gdpFNeckPt and gdpFShldPt last held.
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            '       Needed subject to Measurement set
            Call modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            Call modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            Call modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            ' The shifted underarm point is turned about the bust point by SideDartAngle, as in
            ' the other styles.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            Call modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            '       Upper Princess Line for the Side Panels extends from shoulder to armhole.
            ArmscyeTop.X = ArmscyeBottom.X : ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            Call modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            Call modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            Call modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' The bandeau's top sits one unit above the turned underarm height at center front.
            CenterFrontPt.X = 0 : CenterFrontPt.Y = FArmDepth.Y + 1
            Call modNecklineClosuresFront.DrawAlternateCenterFront(CenterFrontPt, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            ' ShoulderRight and ShoulderLeft are both reset to the bust point's X at underarm
            ' height, so the princess seam on this style starts directly above the bust point.
            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = FArmDepth.Y
            ShoulderLeft.X = ShoulderRight.X : ShoulderLeft.Y = ShoulderRight.Y

            ' The Front's top edge runs from center front to above the princess seam, then drops
            ' one unit to ShoulderRight.
            dpP1.X = ShoulderRight.X : dpP1.Y = ShoulderRight.Y + 1
            Call modFunctionCalls.AddLineBP(CenterFrontPt, dpP1)

            dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
            Call modFunctionCalls.AddLineBP(dpP0, ShoulderRight)
            dpP0.X = 0 : dpP0.Y = FArmDepth.Y
            ' Markings are drawn between ShoulderRight and center front at the underarm height.
            Call modMarkings.DrawMarkings(ShoulderRight, dpP0)

            Call modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            Call modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
            ' The notch at the right waist leg runs 0.25 in X.
            dpP1.X = WaistRightDart.X + 0.25 : dpP1.Y = WaistRightDart.Y
            Call modMarkings.DrawNotch(WaistRightDart, dpP1)
            Call modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call modMarkings.FilledRectangleMarking(P1)

            '       NOTE:   Here is an example of what the Dart will look like generated in 3D Body " BusStopRightPoint"
            gActiveCAD.SetLayer(-1, lyUSFront)
            gActiveCAD.SetColor(-1, colUSFront)
            '       draw line from shoulder left down to armscyebottom.
            dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y + 1
            ' The Side Front's top edge runs at the same height from above the underarm to above
            ' the princess seam, with one-unit drops at each end.
            dpP1.X = ShoulderLeft.X : dpP1.Y = ShoulderLeft.Y + 1
            Call modFunctionCalls.AddLineBP(dpP0, dpP1)

            '       Draw line from shoulder left down to armscyebottom.
            dpP0.X = FArmDepth.X : dpP0.Y = FArmDepth.Y + 1
            Call modFunctionCalls.AddLineBP(dpP0, FArmDepth)

            dpP0.X = ShoulderLeft.X : dpP0.Y = ShoulderLeft.Y + 1
            Call modFunctionCalls.AddLineBP(dpP0, ShoulderLeft)
            Call modMarkings.DrawMarkings(ShoulderLeft, FArmDepth)
            Call modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)

            Call modMarkings.FilledRectangleMarking(P1)
            ' On this style the Side Front's princess seam is a straight line from ShoulderLeft to
            ' P1, with no corner arc.
            Call modFunctionCalls.AddLineBP(ShoulderLeft, P1)
            dpP1.X = WaistLeftDart.X - 0.25 : dpP1.Y = WaistLeftDart.Y
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FArmDepth.X
            End If
            '       Assign waist length global variable value
            Call modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            ' Measured after the optional WaistFit move, for the bandeau Back to match.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call modMarkings.DrawGrainline(dpP0, dpP1)

            ' P1 here is the point 2 units toward the left waist leg set for the Side Front.
            Call modEmpireWaistlines.EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = ShoulderRight.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, lyUFront)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, lyUSFront)

            '       Add Seamlines to Patterns
            '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSFront, colUSFront, True)
            Call modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(lyUSFront, dpP0)

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub ' end DressBandeauShoulderPrincessFront()

    ''' <summary>
    ''' Draws the bandeau Back and Side Back, mirroring the Front: a straight top edge one unit
    ''' above the back underarm, from center back to above the back dart, with the princess seam
    ''' dropping to BUDartPoint. No error handler is present, so exceptions reach the caller.
    ''' </summary>
    Friend Sub DressBandeauShoulderPrincessBack()

        Dim CenterBackPt As modStructures.Point2d

        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        Call modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        Call modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call modDartCalculations.GetChest(FChest, BChest)
        Call modDartCalculations.GetWaist(FWaist, BWaist)
        Call modDartCalculations.GetHip(FHip, BHip)
        Call modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Call modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        '       Adjust the BSidePanels by the Blousing Measurements
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        '       This is a workaround used in lieu of hip width values
        Call modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' CenterBackPt uses BArmDepth after Locate has moved it, so the top edge height follows
        ' the matched side seam length.
        CenterBackPt.X = -gdBodyWidth : CenterBackPt.Y = BArmDepth.Y + 1
        '       place origin of this neckline drawing proc one inch above the inner armhole of the side back

        Call modNecklineClosuresBack.DrawAlternateCenterBack(CenterBackPt, BackFinLength, HemAllowance, 0, lyUBack, colUBack)

        ' ShoulderRight is set to the back dart point's X at the underarm height; it is the top of
        ' the princess seam on both pieces.
        ShoulderRight.X = BUDartPoint.X : ShoulderRight.Y = BArmDepth.Y

        ' The Back's top edge runs from center back to above ShoulderRight, then drops one unit to
        ' it.
        dpP1.X = ShoulderRight.X : dpP1.Y = ShoulderRight.Y + 1
        Call modFunctionCalls.AddLineBP(CenterBackPt, dpP1)

        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        Call modFunctionCalls.AddLineBP(dpP0, ShoulderRight)
        dpP0.X = -gdBodyWidth : dpP0.Y = BArmDepth.Y
        ' Markings run between center back and ShoulderRight at the underarm height.
        Call modMarkings.DrawMarkings(dpP0, ShoulderRight)
        '       Note:  changed to 3 armholetype styles.
        Call modFunctionCalls.AddLineBP(ShoulderRight, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        dpP1.X = BArmDepth.X : dpP1.Y = BArmDepth.Y + 1
        ' The Side Back's top edge runs from above ShoulderRight to above the underarm, then drops
        ' one unit to BArmDepth.
        Call modFunctionCalls.AddLineBP(dpP0, dpP1)
        dpP1.X = BArmDepth.X : dpP1.Y = BArmDepth.Y + 1
        Call modFunctionCalls.AddLineBP(BArmDepth, dpP1)

        '       Add some Cushion for the width of the BodyWidth
        dpP0.X = ShoulderRight.X : dpP0.Y = ShoulderRight.Y + 1
        ' The one-unit drop and princess seam are drawn again on the Side Back layer so that each
        ' piece keeps the shared seam when the layers are separated.
        Call modFunctionCalls.AddLineBP(dpP0, ShoulderRight)
        Call modMarkings.DrawMarkings(ShoulderRight, BArmDepth)
        Call modFunctionCalls.AddLineBP(ShoulderRight, BUDartPoint)
        Call modMarkings.FilledCircleMarking(BUDartPoint)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = BArmDepth.X
        End If
        ' gdpBSideWaist is written after the optional WaistFit 3 move and before the waistline
        ' routine runs.
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
        '       Assign waist length global variable value

        '       Adjust Side Waist for Blousing measurement mod # 117
        '       Reason, Side waist is drawn too low, and its position needs to be adjusted.
        '       4_12 & 5_11_11 modifications.
        Call modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BArmDepth.X - 3 : dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3 : dpP1.Y = BackFinLength + 3
        Call modMarkings.DrawGrainline(dpP0, dpP1)

        '       identify dart shape
        Call modEmpireWaistlines.EmpirePrincessBackWaistline()

        '       add piece identifiaction
        dpP0.X = -(gdBodyWidth - 1)
        ' The Back label is placed one unit from the dart point's height instead of at Depth as in
        ' the other Back routines.
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, lyUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, lyUSBack)

        '       Add Seamlines to Patterns
        '       Topstitching markings for a Jacket will not be tested for at this time and are added to all Pattern Pieces.
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(lyUSBack, colUSBack, True)
        ' Side Back moves by the offset and the Back 3 further, with both offsets kept in the
        ' shared values.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0)
        Call modMarkings.SeparatePieces(lyUSBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call modMarkings.SeparatePieces(lyUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub ' end DressBandeauShoulderPrincessBack()
End Module ' end module modDressPrinces()
