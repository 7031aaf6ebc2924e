''' <summary>
''' Draws the front and back pattern pieces of dresses whose sleeves are cut in one with the bodice.
''' The styles are plain dolman, kimono and yoked, each with an optional shoulder-princess panel,
''' plus two cross-panel fronts. Each routine derives chest, waist, hip, arm-depth and dart points
''' through shared helpers, extends the shoulder into a sleeve, shapes the underarm, then adds
''' waistline, labels, seam allowances and layer offsets. Working points are module fields that
''' persist between calls. Back routines read gdFShLth, gdFSideseamLength and HemAllowance left by a
''' front, so the front must run first.
''' </summary>
Module modDressDolman
    ''' <summary>
    ''' Working points for the current piece. They are module-level, not local, so each routine
    ''' overwrites what the previous one left, and any value a routine does not set is inherited
    ''' from an earlier call.
    ''' </summary>
    Dim MidSidePt, BLDartPoint, FLDartPoint As modStructures.Point2d
    Dim BUDartPoint, BArmDepth, SideHem, BSideHem As modStructures.Point2d
    ''' <summary>
    ''' Filled by GetExtensions in the yoked routines and passed on to DrawAlternateCenterFront or
    ''' DrawAlternateCenterBack.
    ''' </summary>
    Dim FExtension As Double, BExtension As Double
    Dim FMidNeck, FMidChest, FMidArm, FLowerArm, FArmDepth As modStructures.Point2d

    Dim BMidNeck, BMidChest, BMidArm, BLowerArm As modStructures.Point2d
    ''' <summary>
    ''' Set by BustCupAdjustment in the front routines and passed to the neckline, bust-point and
    ''' yoke routines. In DressYokedDolmanPrincessFront it also shifts the arm depth by twice its
    ''' value.
    ''' </summary>
    Dim BustAdj As Double
    Dim DartPt As modStructures.Point2d
    ''' <summary>
    ''' Computed only by the princess and cross-panel fronts, from the bust dart point and the two
    ''' side-dart points. The other fronts pass DrawNecklineFront whatever this field already holds,
    ''' which is zero before any princess front has run.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim ArmscyeTop, ArmscyeBottom As modStructures.Point2d
    ''' <summary>
    ''' ShoulderRight and ShoulderLeft start as one point, where the panel seam meets the shoulder
    ''' or the yoke seam. The Right copy is used for the centre panel and the Left copy for the side
    ''' panel.
    ''' </summary>
    Dim ShoulderLeft, ShoulderRight As modStructures.Point2d
    Dim NeckPt, ShoulderPt As modStructures.Point2d
    Dim LArmMid, UarmMid, BSideWaist As modStructures.Point2d
    Dim SideDartCenter, SideDartPt As modStructures.Point2d
    Dim WaistDartPt, WaistDartCenter, SideTop, SideBottom As modStructures.Point2d
    Dim WaistLeftDart, WaistRightDart As modStructures.Point2d
    Dim TopWristPt, BottomWristPt As modStructures.Point2d
    Dim BTopWristPt, BBottomWristPt As modStructures.Point2d
    Dim MidSideseam As modStructures.Point2d

    Dim BHip, BChest As Double
    Dim MidChest As modStructures.Point2d
    Dim ShldNeck, BShldArm As modStructures.Point2d
    Dim FNeckSeam, BNeckSeam As modStructures.Point2d
    Dim FNeckSeam2, BNeckSeam2 As modStructures.Point2d
    ''' <summary>
    ''' HemAllowance is set from SeamAll only by front routines. Back routines pass it to
    ''' DrawNecklineBack or DrawAlternateCenterBack without setting it, so they rely on a front
    ''' having run. The two finished lengths are filled by GetDressWaistLength, and again by
    ''' GetEmpireFinLength where that is called.
    ''' </summary>
    Dim HemAllowance As Double, FrontFinLength As Double, BackFinLength As Double
    ''' <summary>
    ''' Scratch points reused for label anchors, grainline ends, notch positions and the second
    ''' points of arcs. Their values carry no meaning from one block to the next.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    Dim dAngle As Double, dpFirst, dpSecond As modStructures.Point2d
    Dim MidUnderarm As modStructures.Point2d


    ''' <summary>
    ''' Depth is half of udtMeas.Cb in most routines (Cb 16 gives 8) and two thirds of udtMeas.Cf in
    ''' DressDolmanShoulderPrincessFront (Cf 15 gives 10). It sets the arm-depth height and the Y of
    ''' several labels. DressKimonoBack reads it without assigning it.
    ''' </summary>
    Dim FChest As Double, Depth As Double
    Dim FHip As Double, FWaist As Double, BWaist As Double
    Dim FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' P0, P1 and P2 are scratch points for notches and the underarm curve. In
    ''' DressYokedDolmanPrincessFront, P1 must survive the underarm block because it is handed on to
    ''' EmpirePrincessFrontWaistline.
    ''' </summary>
    Dim P0, P1, P2, P4, Int1 As modStructures.Point2d
    ''' <summary>
    ''' Scratch distance, reused for the panel-seam position on the shoulder and for the underarm
    ''' curve lengths.
    ''' </summary>
    Dim LegLength As Double
    Dim FUDartPoint As modStructures.Point2d


    ''' <summary>
    ''' Builds the plain dolman front on the front layer: a bodice from neckline to waist, with the
    ''' sleeve continuing straight out from the shoulder line. Style settings add a detachable
    ''' sleeve on its own layer, a cuff in place of a hem allowance, a belt, or a gusset for kimono
    ''' style 2.
    ''' </summary>
    Friend Sub DressDolmanFront()
        Try
            ' Both finished lengths are filled here and are later passed to GetEmpireFinLength,
            ' after CalcEmpireFrontDarts has received the dress waist length.
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' A quarter of the eased chest: ChestCir 36 with ChestEase 4 gives (36 + 4) / 4 = 10.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2

            ' The front lies on negative X; the yoke and cross-panel fronts draw their centre
            ' front at X = 0, so the arm-depth point sits one quarter chest to the left of it. Its
            ' Y is Depth - 2 - Armdrop: Cb 16 and Armdrop 1 give 8 - 2 - 1 = 5.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            ' Called before blousing, so the darts are worked out on the unshifted side-waist
            ' point.
            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' The side-waist and waist-dart points are shifted by -Blousing in Y after the darts
            ' are computed; with Blousing 1, a side waist at Y 16 moves to Y 15. Several other
            ' routines repeat this shift.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            ' SideDartAngle is not computed in this routine, so the value passed is whatever the
            ' module field holds. The neck and shoulder points are read from gdpFNeckPt and
            ' gdpFShldPt only after this call, so the neckline must be drawn first.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            ' The layer and colour are reset after the neckline routine, so the lines drawn next
            ' go to the front layer.
            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' TopWristPt is placed SleeveLength + 6 + gdFShLth from NeckPt, along the
            ' neck-to-shoulder line; SleeveLength 22 and gdFShLth 5 give 33. gdFShLth is only
            ' recomputed further down, so the length used here is the one stored by an earlier
            ' routine.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            DrawBustPt(BustAdj)
            ' The shoulder notch is moved onto the straight neck-to-wrist line, gdFShLth from the
            ' neck. It then lies on the drawn sleeve top rather than at the neckline's shoulder
            ' point.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            ' Draws the underarm from the arm depth and side waist toward the wrist. MidSidePt
            ' comes back from this call and feeds the hem-allowance and detachable-sleeve calls
            ' below.
            DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, lyUFront, colUFront)

            ' A detachable sleeve is split off by ConvertibleDolmanSleeveFront. Otherwise the
            ' shoulder line is drawn, and the wrist gets either a hem with an allowance
            ' (SleeveCuff 0) or a plain closing line (any other SleeveCuff).
            If udtStyle.SleeveDetachable Then
                ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderPt, MidSidePt, FArmDepth)
            Else
                DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                If udtStyle.SleeveCuff = 0 Then
                    DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    AddLineBP(TopWristPt, BottomWristPt)
                End If
            End If


            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            ' EmpireFrontWaistline takes no arguments, so the bloused side waist must be stored in
            ' gdpFSideWaist before it runs.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpireFrontWaistline()

            ' The label is anchored 2 to the right of the shoulder point and 2 past Depth in Y.
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            ' Seam allowances are added only after every line of the piece exists, and only when
            ' SeamAll is positive; a zero allowance skips them.
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            ' ULength 2 adds the belt, and KimonoStyle 2 adds the underarm gusset.
            If udtStyle.ULength = 2 Then BeltFront()

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            ' The detached sleeve layer is shifted 5 to the left so it no longer lies over the
            ' bodice.
            If udtStyle.SleeveDetachable Then
                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(lySleeveShort, dpP0)
            End If

        Catch ex As Exception
            ' Any failure while drawing ends up here. The method name is found by reflection and
            ' passed with the exception to GeneralError, and the routine stops partway without
            ' rethrowing.
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the plain dolman back to mirror DressDolmanFront: the same sleeve length and wrist
    ''' width, with the wrist turned the other way. It needs the front to have stored gdFShLth and
    ''' set HemAllowance first, and it records gdBackXOffset once the pieces are moved.
    ''' </summary>
    Friend Sub DressDolmanBack()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            ' Same quarter formula as the front: ChestCir 36 and ease 4 give 10.
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb / 2
            ' The back's arm depth sits at -(gdBodyWidth - BChest); a body width of 22 and BChest
            ' of 10 give X = -12.
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

            ' HemAllowance is not set in this routine; the value passed comes from the last front
            ' routine.
            DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y
            ' Here blousing is applied after the neckline is drawn, whereas DressDolmanFront
            ' applies it before. In both, it still comes before the underarm and the waistline.
            BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            ' Uses the front's gdFShLth rather than measuring the back shoulder, so the front and
            ' back sleeves come out the same length.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            ' The shoulder notch ends up on the neck-to-wrist line at the front shoulder length,
            ' matching the notch on the front. The position from the call just above is replaced
            ' here.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            ' The back wrist is found toward ShoulderPt and turned by +gdRAngle, the mirror of the
            ' front's -gdRAngle.
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
            DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, lyUBack, colUBack)

            If udtStyle.SleeveDetachable Then
                ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
                ' With a detachable sleeve and a cuff, the placket goes on the detached back
                ' sleeve layer. Without a detachable sleeve it goes on the back layer, further
                ' down.
                If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, lySleeveShortBack, colSleeveShortBack)
            Else
                DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                If udtStyle.SleeveCuff = 0 Then
                    DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    AddLineBP(TopWristPt, BottomWristPt)
                End If
                If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, lyUBack, colUBack)

            End If


            ' Only the back arm length is stored here. gdFShLth is not recomputed, so the front
            ' value remains for later routines.
            gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)
            gdpBSideWaist.X = BSideWaist.X
            gdpBSideWaist.Y = BSideWaist.Y
            ' EmpireBackWaistline takes no arguments, so gdpBSideWaist is set from the bloused
            ' side waist just before it.
            EmpireBackWaistline()
            dpP0.X = -(gdBodyWidth - 3)
            dpP0.Y = Depth + 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtStyle.ULength = 2 Then BeltBack()

            If udtStyle.SleeveDetachable Then
                ' The offsets grow with sleeve length so the back sleeve clears the other pieces.
                ' With SleeveLength 22, a detachable sleeve moves -64 and the back body -69;
                ' without one, the back moves -56.
                dpP0.X = -((udtSetting.SleeveLength + 10) * 2)
                dpP0.Y = 0
                SeparatePieces(lySleeveShortBack, dpP0)
                dpP0.X = -(((udtSetting.SleeveLength + 10) * 2) + 5)
                dpP0.Y = 0
                SeparatePieces(lyUBack, dpP0)
            Else
                dpP0.X = -(((udtSetting.SleeveLength + 6) * 2))
                dpP0.Y = 0
                SeparatePieces(lyUBack, dpP0)
            End If
            ' gdBackXOffset keeps the last offset applied to the back body, so other code can line
            ' pieces up with the moved back.
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Front with a panel seam from the shoulder through the bust point to a waist dart, giving a
    ''' centre front on the front layer and a side front on its own layer. It stores
    ''' gdFSideseamLength, which the princess back routines read to size their side seams, so it
    ''' must run before them.
    ''' </summary>
    Friend Sub DressDolmanShoulderPrincessFront()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            ' Unlike the other fronts, depth here is two thirds of the centre-front measurement.
            ' Cf 15 gives 10, and with Armdrop 1 the arm depth Y becomes 10 - 2 - 1 = 7.
            Depth = udtMeas.Cf / 3 * 2

            ' Holds the notch 2 along the left dart leg from the bust point. It ends the
            ' side-front seam arc and is handed to EmpirePrincessFrontWaistline.
            Dim LVar As modStructures.Point2d
            ' CalcSheathSideBustDart sets FArmDepth itself before the side bust dart uses it; this
            ' routine's arm depth is set after the call.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The angle is computed from the bust dart point and the two side-dart points, then
            ' passed to DrawNecklineFront.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            ' The side waist is reset to 0.75 inside the hip quarter at Y = 0, replacing any value
            ' from the side-dart call; FHip 10 gives X = -9.25.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            ' SideBottom is passed where DressDolmanFront passes FArmDepth, so the waist darts are
            ' worked from the lower side-dart point.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Only the side waist is bloused here. The dart ends copied next come straight from
            ' gdpEmpireFRDart and gdpEmpireFLDart, without the Blousing shift.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            ' The dart ends are read from the global dart points after CalcEmpireFrontDarts. The
            ' right end belongs to the centre panel and the left end to the side panel.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' Measured before the sleeve is laid out, so the wrist uses this piece's own shoulder
            ' length rather than a stored one.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' The panel seam leaves the shoulder at half its length plus ShoulderDartPos; a
            ' shoulder 5 long with ShoulderDartPos 0.5 gives 3 from the neck. ShoulderLeft is a
            ' copy, so each panel has its own name for the point.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            ' Centre-front edge: from the neck to the panel point, then down to the bust point.
            ' Notches 2 from the bust point, on the upper seam and toward the right dart end, are
            ' marked on this layer.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Everything drawn from here to the underarm belongs to the side front.
            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)
            ' The side-front seam runs straight from the panel point to a point 2 from the bust
            ' point. It then arcs through P2 (1.75 down the left dart leg) to LVar (2 down it).
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, LVar)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, LVar)
            FilledRectangleMarking(P0)
            ' P1 still holds the right-leg notch, so the same notch is also placed on the
            ' side-front layer.
            FilledRectangleMarking(P1)
            ' The side front's shoulder runs from the panel point out to the shoulder notch.
            AddLineBP(ShoulderLeft, ShoulderPt)

            FilledRectangleMarking(ShoulderPt)

            DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, lyUSFront, colUSFront)
            ' The layer and colour are re-selected after the underarm call, which is given its own
            ' layer and colour.
            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)

            If udtStyle.SleeveDetachable Then
                ' The panel point ShoulderRight is passed where DressDolmanFront passes
                ' ShoulderPt.
                ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderRight, MidSidePt, FArmDepth)
            Else
                DrawFrontShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                ' Re-selected after the shoulder-line call, so the wrist lines go to the side
                ' front.
                gActiveCAD.SetLayer(, lyUSFront)
                gActiveCAD.SetColor(, colUSFront)
                If udtStyle.SleeveCuff = 0 Then
                    DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    AddLineBP(TopWristPt, BottomWristPt)
                End If

            End If

            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)

            ' A grainline parallel to the Y axis, 3 inside the arm depth, running from the
            ' arm-depth height to 2 past the finished front length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            ' Stored for the princess back routines, which move their arm depth to this distance
            ' from their bloused side waist so the back side seam matches the front one.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Receives the left-leg notch LVar and the bust point, both computed in this routine.
            EmpirePrincessFrontWaistline(LVar, FUDartPoint)

            ' Two labels: "Front" beside the panel point on the front layer, and "Side Front" 2 in
            ' from the arm depth on the side-front layer.
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            If udtStyle.ULength = 2 Then BeltFront()

            ' Allowances are added separately for each layer.
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)

            ' Only the side front moves, 3 to the left; a detachable sleeve is moved 10.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lyUSFront, dpP0)

            If udtStyle.SleeveDetachable Then
                dpP0.X = -10
                dpP0.Y = 0
                SeparatePieces(lySleeveShort, dpP0)
            End If

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of DressDolmanShoulderPrincessFront, with a side-back panel whose seam arcs
    ''' from the shoulder to the back dart point. It reads gdFSideseamLength and gdFShLth from the
    ''' princess front, so that front must run first.
    ''' </summary>
    Friend Sub DressDolmanShoulderPrincessBack()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetBackDartPoint(BUDartPoint, BLDartPoint)

            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb / 2
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
            BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
            ' Moves the arm depth to the front side-seam length from the bloused side waist, so
            ' the back side seam equals the front one. With a length of 9, the arm depth ends 9
            ' from the side waist, along its old direction.
            Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

            DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)
            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y
            ' Only the two dart ends are bloused here; WaistDartCenter keeps its value.
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' ShoulderPt is placed at the front shoulder length along the back shoulder line. That
            ' makes the LINELENGTH below equal gdFShLth.
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            ' The panel point sits at half the shoulder plus ShoulderDartPos from the neck, as on
            ' the front; 5 and 0.5 give 3.
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            ' The back panel seam is an arc from the back dart point to the panel point. Its
            ' second point is 0.25 from the dart point in Y.
            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderLeft)
            ' The shoulder notch and the wrist are drawn on the side-back layer.
            gActiveCAD.SetLayer(, lyUSBack)
            gActiveCAD.SetColor(, colUSBack)
            FilledRectangleMarking(ShoulderPt)
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            ' The same arc is drawn again to ShoulderRight, now on the side-back layer, so each
            ' panel carries its own copy of the shared seam.
            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderRight)

            ' The grainline is positioned from gdpBArmDepth, not from the BArmDepth moved above.
            ' It sits 4 to the left and runs from 2 past that Y to 2 past the back length.
            dpP0.X = gdpBArmDepth.X - 4
            dpP0.Y = gdpBArmDepth.Y + 2
            dpP1.X = gdpBArmDepth.X - 4
            dpP1.Y = BackFinLength + 2
            DrawGrainline(dpP0, dpP1)
            DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, lyUSBack, colUSBack)
            gActiveCAD.SetLayer(, lyUSBack)
            gActiveCAD.SetColor(, colUSBack)

            If udtStyle.SleeveDetachable Then
                ' The layer is reset after the convertible sleeve, so the placket and later marks
                ' land on the side back.
                ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
                gActiveCAD.SetLayer(, lyUSBack)
                gActiveCAD.SetColor(, colUSBack)
                If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, lySleeveShortBack, colSleeveShortBack)
            Else
                DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                gActiveCAD.SetLayer(, lyUSBack)
                gActiveCAD.SetColor(, colUSBack)
                If udtStyle.SleeveCuff = 0 Then
                    DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    AddLineBP(TopWristPt, BottomWristPt)
                End If

                If udtStyle.SleeveCuff > 0 Then DolmanSleevePlacket(TopWristPt, BottomWristPt, lyUSBack, colUSBack)

            End If

            gActiveCAD.SetLayer(, lyUSBack)
            gActiveCAD.SetColor(, colUSBack)

            ' The arm length uses the moved arm depth, so it reflects the matched side seam.
            gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)
            gdpBSideWaist.X = BSideWaist.X
            gdpBSideWaist.Y = BSideWaist.Y
            EmpirePrincessBackWaistline()

            ' The back label sits 1 in from -gdBodyWidth; the side-back label sits 1 right of the
            ' dart point.
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = Depth + 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            dpP0.X = BUDartPoint.X + 1
            dpP0.Y = Depth + 2
            gsPieceName = "Side Back"
            DrawText(dpP0, lyUSBack)

            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSBack, colUSBack, True)
            If udtStyle.ULength = 2 Then BeltBack()

            ' Offsets chain to the left. With SleeveLength 22, a detachable sleeve goes to -66,
            ' the side back to -73 and the back to -82; without one, the start is -61, giving -68
            ' and -77. These are kept in gdSideBackXOffset and gdBackXOffset.
            If udtStyle.SleeveDetachable Then
                dpP0.X = -(10 + ((udtSetting.SleeveLength + 6) * 2))
                dpP0.Y = 0
                SeparatePieces(lySleeveShortBack, dpP0)
            Else
                ' Nothing is separated at this step; the value only sets where the side back and
                ' back land.
                dpP0.X = -(5 + (((udtSetting.SleeveLength + 6) * 2)))
            End If

            dpP0.X = dpP0.X - 7
            dpP0.Y = 0
            SeparatePieces(lyUSBack, dpP0)
            gdSideBackXOffset = dpP0.X
            dpP0.X = dpP0.X - 9
            dpP0.Y = 0
            SeparatePieces(lyUBack, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Kimono front: the sleeve top is tipped 4 degrees off the shoulder line, and the underarm is
    ''' drawn here instead of by DolmanUnderarmSeamFront. KimonoStyle 1 rounds the underarm with an
    ''' arc. KimonoStyle 2 keeps a sharp corner marked for a gusset. Any other value draws no
    ''' underarm.
    ''' </summary>
    Friend Sub DressKimonoFront()
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            ' The wrist is re-placed at -4 degrees at the same length from the neck; the back uses
            ' +3 degrees.
            dAngle = DEG2RAD(4)
            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            DrawBustPt(BustAdj)
            ' The shoulder and the sleeve top are drawn as one straight line from neck to wrist.
            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                ' Unlike the dolman hem allowance, the kimono version also takes the shoulder
                ' notch.
                DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            ' The full finished wrist: twice the wrist line.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case 1
                    ' Curved underarm. P0 is half the side-seam length from the arm depth toward
                    ' the side waist, and P1 the same distance toward the wrist. P2 starts at
                    ' their midpoint and is pulled half way back to the arm depth. With a side
                    ' seam of 8, P0 and P1 are each 4 from the corner.
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    ' The arc joins P0 to P1 using P2, and the sleeve underarm then runs straight
                    ' on from P1 to the wrist.
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    ' WaistFit 3 gives the side waist P0's X, so the lower side seam is parallel
                    ' to the Y axis; the global side waist is updated too.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = P0.X
                        gdpFSideWaist.X = FSideWaist.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    ' Gusset style: straight lines meet at the arm depth. A rectangle notch on the
                    ' sleeve side and a diamond notch on the body side each sit SeamAll from the
                    ' corner.
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                        gdpFSideWaist.X = FSideWaist.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    ' P0 ends 3 beyond the arm depth, on the line from P2 through the corner. P2
                    ' lies between the points 3 along each side, and the distance given is P2's
                    ' distance to the corner plus 3. DrawMarkings and the circle mark that line.
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            ' The side waist, possibly moved by WaistFit 3, is stored in the global before
            ' EmpireFrontWaistline.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpireFrontWaistline()

            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtStyle.ULength = 2 Then BeltFront()
            If udtStyle.KimonoStyle = 2 Then DrawGusset()

        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Kimono back, mirroring DressKimonoFront with a 3 degree tilt and marks for the wrist
    ''' opening. It sets neither Depth nor HemAllowance and reads gdFShLth, so values from an
    ''' earlier routine decide the arm-depth height, the hem allowance and the sleeve length.
    ''' </summary>
    Friend Sub DressKimonoBack()
        Dim LVar1, LVar2, LVar3, LVar4 As modStructures.Point2d
        Dim dSleeveHemCir As Double
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            BArmDepth.X = -(gdBodyWidth - BChest)
            ' With Depth 8 carried over from the front and Armdrop 1, this gives Y = 5.
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

            DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y
            BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' +3 degrees, opposite in sign to the front's -4.
            dAngle = DEG2RAD(3)
            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            AddLineBP(NeckPt, TopWristPt)
            ' The final shoulder notch sits on the tilted neck-to-wrist line at the front shoulder
            ' length.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(BArmDepth, BSideWaist)
                    Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                    Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = P0.X
                        gdpBSideWaist.X = BSideWaist.X
                    End If
                    AddLineBP(BSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    AddLineBP(BottomWristPt, BArmDepth)
                    Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                        gdpBSideWaist.X = BSideWaist.X
                    End If
                    AddLineBP(BSideWaist, BArmDepth)
                    Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(BArmDepth, BSideWaist, 3, P0)
                    Locate(BArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength + 3, P0)
                    DrawMarkings(BArmDepth, P0)
                    CircleMarking(P0)
            End Select
            ' LVar1 sits a quarter of the wrist line from its lower end and LVar3 0.5 nearer that
            ' end; LVar2 and LVar4 lie 1 and 1.5 beyond LVar1 toward the top. A wrist 6 long puts
            ' them 1.5, 1.0, 2.5 and 3.0 from BottomWristPt.
            dSleeveHemCir = LINELENGTH(TopWristPt, BottomWristPt)
            Locate(BottomWristPt, TopWristPt, dSleeveHemCir / 4, LVar1)
            Locate(BottomWristPt, TopWristPt, (dSleeveHemCir / 4) - 0.5, LVar3)
            Locate(LVar1, TopWristPt, 1, LVar2)
            Locate(LVar1, TopWristPt, 1.5, LVar4)

            ' The match is on the exact text of udtStyleText.SleevePlacket; any other text falls
            ' through to Case Else.
            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Dim dDimen As Double
                    dDimen = 4.5
                    ' Tailored: a single slash 4.5 long from LVar1, turned by gdRAngle off the
                    ' wrist line.
                    Locate(LVar1, TopWristPt, dDimen, LVar2)
                    LinePt(LVar1, LVar2, dDimen, gdRAngle, LVar2)
                    DrawDartLeg(LVar1, LVar2)
                Case "Bias Bound"
                    ' Bias bound: a slash 3 long turned off the wrist line, plus two legs from its
                    ' tip to points 0.125 either side of LVar1 along the wrist, forming a narrow
                    ' wedge. A filled ease circle marks one side.
                    Locate(LVar1, TopWristPt, 3, LVar2)
                    LinePt(LVar1, LVar2, 3, gdRAngle, LVar2)
                    Locate(LVar1, BottomWristPt, 0.125, LVar3)
                    DrawDartLeg(LVar2, LVar3)
                    FilledEaseCircleMarking(LVar3)
                    Locate(LVar1, BottomWristPt, -0.125, LVar3)
                    DrawDartLeg(LVar2, LVar3)

                    DrawDartLeg(LVar1, LVar2)
                Case Else
                    ' Without a named placket, marks appear only with a cuff. Cuff 2 gets the
                    ' bias-bound slash, the listed cuff codes get nothing, and every other cuff
                    ' value gets ease marks at the four points.
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                Locate(LVar1, TopWristPt, 3, LVar2)
                                LinePt(LVar1, LVar2, 3, gdRAngle, LVar2)
                                Locate(LVar1, BottomWristPt, 0.125, LVar3)
                                DrawDartLeg(LVar2, LVar3)
                                FilledEaseCircleMarking(LVar3)
                                Locate(LVar1, BottomWristPt, -0.125, LVar3)
                                DrawDartLeg(LVar2, LVar3)

                                DrawDartLeg(LVar1, LVar2)
                            ' These cuff codes get no placket marks.
                            Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            Case Else
                                FilledEaseCircleMarking(LVar1)
                                EaseCircleMarking(LVar2)
                                EaseRectangleMarking(LVar3)
                                EaseRectangleMarking(LVar4)
                        End Select
                    End If
            End Select

            gdpBSideWaist.X = BSideWaist.X
            gdpBSideWaist.Y = BSideWaist.Y
            EmpireBackWaistline()

            dpP0.X = -(gdBodyWidth - 3)
            dpP0.Y = Depth + 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtStyle.ULength = 2 Then BeltBack()

            ' The back moves by -(SleeveLength + 6) * 2, which is -56 for SleeveLength 22, and the
            ' offset is kept in gdBackXOffset.
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(lyUBack, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Kimono front with a shoulder-princess seam. It pairs DressKimonoFront's tipped sleeve and
    ''' underarm with the centre and side fronts of DressDolmanShoulderPrincessFront. Unlike that
    ''' routine, it sets the arm depth before CalcSheathSideBustDart and takes Depth as half of Cb.
    ''' It stores gdFSideseamLength for the princess backs.
    ''' </summary>
    Friend Sub DressKimonoShoulderPrincessFront()
        Dim LVar As modStructures.Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' SideBottom is passed in the arm-depth position, so the waist darts are set from the
            ' lower side-dart point.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' The dart ends are copied from the globals before blousing, so the blousing step
            ' below shifts them together with the side waist.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            dAngle = DEG2RAD(4)
            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            ' Applied after the panel point is found but before any seam is drawn, so every waist
            ' point used below is bloused.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            AddLineBP(NeckPt, ShoulderRight)
            ' Centre-front panel edge down to the bust point, with notches 2 from the bust point
            ' on the upper seam and toward the right dart end.
            AddLineBP(ShoulderRight, FUDartPoint)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)
            ' Side-front seam: straight to 2 from the bust point, then an arc through P2 to LVar,
            ' which lie 1.75 and 2 down the left leg.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, LVar)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, LVar)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' The side front's shoulder continues from the panel point through the notch to the
            ' wrist, so the whole sleeve top belongs to the side front.
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)

            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    ' Here WaistFit 3 lines the side waist up with the arm depth's X, not with P0
                    ' as in DressKimonoFront. The global is set from FSideWaist further down.
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            ' A grainline 3 inside the arm depth, running to 2 past the front length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)
            ' Measured after any WaistFit change, so the princess backs match the side seam as
            ' drawn.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpirePrincessFrontWaistline(LVar, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            If udtStyle.ULength = 2 Then BeltFront()
            ' The side front moves 3 to the left; the centre front stays in place.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lyUSFront, dpP0)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of DressKimonoShoulderPrincessFront, with a side-back panel and a sleeve
    ''' tilted 3 degrees. It moves the arm depth to the stored front side-seam length.
    ''' gdFSideseamLength, gdFShLth and HemAllowance all come from a front that ran earlier.
    ''' </summary>
    Friend Sub DressKimonoShoulderPrincessBack()
        Dim LVar1, LVar2, LVar3, LVar4 As modStructures.Point2d
        Dim dSleeveHemCir As Double
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetBackDartPoint(BUDartPoint, BLDartPoint)
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb / 2
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

            BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
            ' With the bloused side waist fixed, the arm depth is moved along the side seam to
            ' match the front's stored length.
            Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

            DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            dAngle = DEG2RAD(3)
            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
            ' ShoulderPt is placed at the front shoulder length on the untilted shoulder line, and
            ' the panel point is then measured from it.
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            ' After the call above, this length equals gdFShLth, so the panel point lands at half
            ' the front shoulder plus ShoulderDartPos; 5 and 0.5 give 3.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            ' Back panel: the shoulder from the neck to the panel point, then an arc down to the
            ' back dart point, both on the back layer.
            AddLineBP(NeckPt, ShoulderLeft)
            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

            gActiveCAD.SetLayer(, lyUSBack)
            gActiveCAD.SetColor(, colUSBack)

            ' The side back's sleeve top runs from the panel point to the tilted wrist.
            AddLineBP(ShoulderRight, TopWristPt)

            ' ShoulderPt is not moved onto the tilted line in this routine, so the notch stays on
            ' the original shoulder direction.
            FilledRectangleMarking(ShoulderPt)
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(BArmDepth, BSideWaist)
                    Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                    Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    AddLineBP(BottomWristPt, BArmDepth)
                    Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, BArmDepth)
                    Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(BArmDepth, BSideWaist, 3, P0)
                    Locate(BArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength + 3, P0)
                    DrawMarkings(BArmDepth, P0)
                    CircleMarking(P0)
            End Select

            dSleeveHemCir = LINELENGTH(TopWristPt, BottomWristPt)
            Locate(BottomWristPt, TopWristPt, dSleeveHemCir / 4, LVar1)
            Locate(BottomWristPt, TopWristPt, (dSleeveHemCir / 4) - 0.5, LVar3)
            Locate(LVar1, TopWristPt, 1, LVar2)
            Locate(LVar1, TopWristPt, 1.5, LVar4)

            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Dim dDimen As Double
                    dDimen = 4.5
                    Locate(LVar1, TopWristPt, dDimen, LVar2)
                    LinePt(LVar1, LVar2, dDimen, gdRAngle, LVar2)
                    DrawDartLeg(LVar1, LVar2)
                Case "Bias Bound"
                    Locate(LVar1, TopWristPt, 3, LVar2)
                    LinePt(LVar1, LVar2, 3, gdRAngle, LVar2)
                    Locate(LVar1, BottomWristPt, 0.125, LVar3)
                    DrawDartLeg(LVar2, LVar3)
                    FilledEaseCircleMarking(LVar3)
                    Locate(LVar1, BottomWristPt, -0.125, LVar3)
                    DrawDartLeg(LVar2, LVar3)

                    DrawDartLeg(LVar1, LVar2)
                Case Else
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                Locate(LVar1, TopWristPt, 3, LVar2)
                                LinePt(LVar1, LVar2, 3, gdRAngle, LVar2)
                                Locate(LVar1, BottomWristPt, 0.125, LVar3)
                                DrawDartLeg(LVar2, LVar3)
                                FilledEaseCircleMarking(LVar3)
                                Locate(LVar1, BottomWristPt, -0.125, LVar3)
                                DrawDartLeg(LVar2, LVar3)

                                DrawDartLeg(LVar1, LVar2)
                            Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            Case Else
                                FilledEaseCircleMarking(LVar1)
                                EaseCircleMarking(LVar2)
                                EaseRectangleMarking(LVar3)
                                EaseRectangleMarking(LVar4)
                        End Select
                    End If
            End Select

            ' The side-back copy of the panel arc is drawn after the wrist marks; the side back is
            ' still the active layer.
            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderRight)

            ' A grainline 4 left of the moved arm depth, from 2 past its Y to 2 past the back
            ' length.
            dpP0.X = BArmDepth.X - 4
            dpP0.Y = BArmDepth.Y + 2
            dpP1.X = BArmDepth.X - 4
            dpP1.Y = BackFinLength + 2
            DrawGrainline(dpP0, dpP1)

            gdpBSideWaist.X = BSideWaist.X
            gdpBSideWaist.Y = BSideWaist.Y
            EmpirePrincessBackWaistline()

            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = Depth + 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            dpP0.X = BUDartPoint.X + 1
            dpP0.Y = Depth + 2
            gsPieceName = "Side Back"
            DrawText(dpP0, lyUSBack)

            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSBack, colUSBack, True)
            If udtStyle.ULength = 2 Then BeltBack()

            ' The back sits 3 further left than the side back. With SleeveLength 22 they move -59
            ' and -56, recorded in gdBackXOffset and gdSideBackXOffset.
            dpP0.X = -((3) + ((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(lyUBack, dpP0)
            gdBackXOffset = dpP0.X
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(lyUSBack, dpP0)
            gdSideBackXOffset = dpP0.X

        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Yoked dolman front with a sleeve line parallel to the X axis. The yoke goes on its own
    ''' layer, cut off by a seam that arcs from the shoulder column to the underarm point and then
    ''' crosses to the centre front; the body sits below it. The yoke seam is drawn once on each
    ''' layer so both pieces carry it. No neckline routine runs before NeckPt and ShoulderPt are
    ''' read, so they take the values last stored in the globals.
    ''' </summary>
    Friend Sub DressYokedDolmanFront()
        Dim LVar1 As modStructures.Point2d
        Dim LVar2 As modStructures.Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' FExtension is passed to DrawAlternateCenterFront below.
            GetExtensions(FExtension, BExtension)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ' The shoulder point takes the neck's Y, making the neck-to-wrist line parallel to the
            ' X axis. gdFShLth is then just the X distance between neck and shoulder.
            ShoulderPt.Y = gdpFNeckPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' Blousing is not applied anywhere in this routine. LVar1 is placed half the side-seam
            ' length from the arm depth toward the wrist and becomes the underarm end of the yoke
            ' seam.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, LVar1)

            ' LVar2 is the centre-front end of the yoke seam, at X = 0. Styles 1 and 4 put it 1.5
            ' past LVar1 in Y; styles 2 and 3 pull it back by FYokeDepth. LVar1.Y 6 gives 7.5, or
            ' 5.5 with FYokeDepth 2. Any other style leaves Y at the structure's default of zero.
            LVar2.X = 0
            Select Case udtStyle.YokeStyle
                Case 1
                    LVar2.Y = LVar1.Y + 1.5
                Case 2
                    LVar2.Y = LVar1.Y + 1.5 - udtSetting.FYokeDepth
                Case 3
                    LVar2.Y = LVar1.Y + 1.5 - udtSetting.FYokeDepth
                Case 4
                    LVar2.Y = LVar1.Y + 1.5
            End Select

            gActiveCAD.SetLayer(, lyYFront)
            gActiveCAD.SetColor(, colYFront)
            ' The yoke neckline is drawn down to the yoke seam height, on the yoke layer.
            DrawYokeFrontNeckline(LVar2.Y, BustAdj)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)
            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, LVar1)

            FilledCircleMarking(LVar1)
            ' The yoke seam leaves the shoulder column 1.5 past the underarm point and arcs to
            ' LVar1. The arc's second point is 0.25 further left.
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)
            ' Style 2 curves the front part of the seam, using a second point 0.25 to the right.
            ' Styles 1, 3 and 4 run straight to the centre front.
            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, LVar2)
                Case 2
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, LVar2)
            End Select

            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)

            ' The body piece's centre front starts at the yoke seam point LVar2 and uses
            ' FExtension and HemAllowance.
            DrawAlternateCenterFront(LVar2, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            DrawBustPt(BustAdj)
            ' The yoke seam is rebuilt from the same points on the body layer, so both pieces
            ' share it.
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)
            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, LVar2)
                    ' Style 4 adds a circle marking on the seam, 0.5 left of the centre front.
                    If udtStyle.YokeStyle = 4 Then
                        dpP0.X = LVar2.X - 0.5
                        dpP0.Y = LVar2.Y
                        CircleMarking(dpP0)
                    End If
                Case 2
                    dpP1.X = dpP0.X + 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, LVar2)

            End Select

            ' The underarm curve here ends at LVar1, the yoke-seam underarm point, instead of at a
            ' point toward the wrist.
            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    LocateMid(P0, LVar1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, LVar1)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(LVar1)

                Case 2
                    ' A straight underarm from the yoke-seam point to the corner, notched as in
                    ' the kimono front.
                    AddLineBP(LVar1, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select
            ' gdpFSideWaist is not set in this routine, so EmpireFrontWaistline is called with the
            ' side waist last stored there.
            EmpireFrontWaistline()
            dpP0.X = gdpFShldPt.X + 2
            ' Labels are placed relative to the yoke seam: the body label 2 before it in Y, the
            ' yoke label 4 after it.
            dpP0.Y = LVar2.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = LVar2.Y + 4
            gsPieceName = "Yoke Front"
            DrawText(dpP0, lyYFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYFront, colYFront, True)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            ' Only the yoke layer moves, 4 in Y, opening the seam between the pieces.
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(lyYFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Yoked dolman back mirroring DressYokedDolmanFront. The centre back is at -gdBodyWidth, and
    ''' the arcs' second points lie on the opposite side. The underarm point is placed from
    ''' FArmDepth and FSideWaist left by the last front routine, and gdFShLth and HemAllowance also
    ''' come from the front.
    ''' </summary>
    Friend Sub DressYokedDolmanBack()
        Dim LVar1, LVar2, LVar3, LVar4, LVar5, LVar6 As modStructures.Point2d
        Dim dSleeveHemCir As Double

        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb / 2
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBNeckPt.Y
            ' The side waist gets Y = -Blousing, regardless of the Y from GetBackSideWaist. It is
            ' then moved BackFinLength along the line toward the arm depth.
            BSideWaist.Y = 0 - udtSetting.Blousing
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
            ' Called after the side waist is placed, so that placement uses the dress waist
            ' length.
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
            ' The underarm point is measured from the front fields, not from BArmDepth and
            ' BSideWaist.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, LVar1)

            ' The centre back is at -gdBodyWidth. The yoke styles set the seam height as on the
            ' front, but with BYokeDepth.
            LVar2.X = -gdBodyWidth
            Select Case udtStyle.YokeStyle
                Case 1
                    LVar2.Y = LVar1.Y + 1.5
                Case 2
                    LVar2.Y = LVar1.Y + 1.5 - udtSetting.BYokeDepth
                Case 3
                    LVar2.Y = LVar1.Y + 1.5 - udtSetting.BYokeDepth
                Case 4
                    LVar2.Y = LVar1.Y + 1.5
            End Select
            gActiveCAD.SetLayer(, lyYBack)
            gActiveCAD.SetColor(, colYBack)
            DrawYokeBackNeckline(LVar2.Y)

            AddLineBP(NeckPt, TopWristPt)
            FilledRectangleMarking(ShoulderPt)
            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            AddLineBP(BottomWristPt, LVar1)
            FilledCircleMarking(LVar1)
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            ' The back arcs take their second point 0.25 to the right, the mirror of the front's
            ' 0.25 to the left.
            dpP1.X = ShoulderPt.X + 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)

            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, LVar2)
                Case 2
                    dpP1.X = dpP0.X - 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, LVar2)
            End Select

            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            ' The body piece below the yoke starts from the centre-back yoke point LVar2.
            DrawAlternateCenterBack(LVar2, BackFinLength, HemAllowance, BExtension, 104, colUBack)

            ' The yoke seam is repeated on the back layer so both pieces share it.
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X + 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)

            Select Case udtStyle.YokeStyle
                Case 1, 3, 4
                    AddLineBP(dpP0, LVar2)
                Case 2
                    dpP1.X = dpP0.X - 0.25
                    dpP1.Y = dpP0.Y
                    AddArcBP(dpP0, dpP1, LVar2)
            End Select
            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(BArmDepth, BSideWaist)
                    Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                    LocateMid(P0, LVar1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, LVar1)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(LVar1)

                Case 2
                    AddLineBP(LVar1, BArmDepth)
                    Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, BArmDepth)
                    Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(BArmDepth, BSideWaist, 3, P0)
                    Locate(BArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength + 3, P0)
                    DrawMarkings(BArmDepth, P0)
                    CircleMarking(P0)
            End Select
            ' Wrist-opening marks as in DressKimonoBack, using LVar3 to LVar6 because LVar1 and
            ' LVar2 hold yoke points.
            dSleeveHemCir = LINELENGTH(TopWristPt, BottomWristPt)
            Locate(BottomWristPt, TopWristPt, dSleeveHemCir / 4, LVar3)
            Locate(BottomWristPt, TopWristPt, (dSleeveHemCir / 4) - 0.5, LVar5)
            Locate(LVar3, TopWristPt, 1, LVar4)
            Locate(LVar3, TopWristPt, 1.5, LVar6)

            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Dim dDimen As Double
                    dDimen = 4.5
                    Locate(LVar3, TopWristPt, dDimen, LVar4)
                    LinePt(LVar3, LVar4, dDimen, gdRAngle, LVar4)
                    DrawDartLeg(LVar3, LVar4)
                Case "Bias Bound"
                    Locate(LVar3, TopWristPt, 3, LVar4)
                    LinePt(LVar3, LVar4, 3, gdRAngle, LVar4)
                    Locate(LVar3, BottomWristPt, 0.125, LVar5)
                    DrawDartLeg(LVar4, LVar5)
                    FilledEaseCircleMarking(LVar5)
                    Locate(LVar3, BottomWristPt, -0.125, LVar5)
                    DrawDartLeg(LVar4, LVar5)

                    DrawDartLeg(LVar3, LVar4)
                Case Else
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                Locate(LVar3, TopWristPt, 3, LVar4)
                                LinePt(LVar3, LVar4, 3, gdRAngle, LVar4)
                                Locate(LVar3, BottomWristPt, 0.125, LVar5)
                                DrawDartLeg(LVar4, LVar5)
                                FilledEaseCircleMarking(LVar5)
                                Locate(LVar3, BottomWristPt, -0.125, LVar5)
                                DrawDartLeg(LVar4, LVar5)

                                DrawDartLeg(LVar3, LVar4)
                            Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            Case Else
                                FilledEaseCircleMarking(LVar3)
                                EaseCircleMarking(LVar4)
                                EaseRectangleMarking(LVar5)
                                EaseRectangleMarking(LVar6)
                        End Select
                    End If
            End Select
            EmpireBackWaistline()
            dpP0.X = -(gdBodyWidth - 3)
            dpP0.Y = LVar2.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            dpP0.X = -(gdBodyWidth - 3)
            dpP0.Y = LVar2.Y + 4
            gsPieceName = "Yoke Back"
            DrawText(dpP0, lyYBack)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYBack, colYBack, True)
            ' The body and the yoke move by the same X, and the yoke also moves 4 in Y.
            ' gdBackXOffset records that X.
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(lyUBack, dpP0)
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 4
            SeparatePieces(lyYBack, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Yoked dolman front with a panel seam dropping from the yoke seam, at the bust point's X,
    ''' through the bust point to the waist dart. The yoke, centre front and side front go on three
    ''' layers. The arm depth is shifted by twice BustAdj after the side dart is worked out. The
    ''' yoke seam height is fixed at 1.5 past the underarm point.
    ''' </summary>
    Friend Sub DressYokedDolmanPrincessFront()
        Dim LVar1 As modStructures.Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetExtensions(FExtension, BExtension)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cb / 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ' Horizontal shoulder, as in DressYokedDolmanFront.
            ShoulderPt.Y = gdpFNeckPt.Y

            ' The arm depth is set before CalcSheathSideBustDart, and the bust adjustment is added
            ' only afterwards, so the side dart is computed from the unadjusted arm depth.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            HemAllowance = udtSetting.SeamAll

            ' BustAdj 0.5 moves the arm depth 1 in Y; the underarm point and the yoke seam are
            ' then measured from the moved point.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)


            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)


            ' The bloused side waist sets the half-length used to place the underarm point.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, LVar1)
            Dim LVar3 As modStructures.Point2d
            ' LVar3 is the centre-front end of the yoke seam; YokeStyle does not change its height
            ' in this routine.
            LVar3.X = 0
            LVar3.Y = LVar1.Y + 1.5
            gActiveCAD.SetLayer(, lyYFront)
            gActiveCAD.SetColor(, colYFront)
            DrawYokeFrontNeckline(LVar3.Y, BustAdj)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, LVar1)
            FilledCircleMarking(LVar1)
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y

            AddArcBP(dpP0, dpP1, LVar1)
            AddLineBP(dpP0, LVar3)
            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            DrawAlternateCenterFront(LVar3, FrontFinLength, FExtension, HemAllowance, lyUFront, colUFront)

            DrawBustPt(BustAdj)

            ' Both panel points sit on the yoke seam at the bust point's X, so the panel seam
            ' drops straight from the yoke to the bust.
            ShoulderRight.X = FUDartPoint.X
            ShoulderRight.Y = LVar3.Y
            ShoulderLeft.X = FUDartPoint.X
            ShoulderLeft.Y = LVar3.Y
            ' Centre-front panel: yoke seam to the centre, the style 4 circle, then down through
            ' the bust point to the right dart end, with notches 2 from the bust point.
            AddLineBP(ShoulderRight, LVar3)
            If udtStyle.YokeStyle = 4 Then
                dpP0.X = LVar3.X - 0.5
                dpP0.Y = LVar3.Y
                CircleMarking(dpP0)
            End If

            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)
            ' P1 is reused for the left-leg notch, and the side-front seam runs from the left dart
            ' end up to it.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)

            ' With no front torso darts the side-front seam is a straight line between the
            ' notches; otherwise it curves through P2, 1.75 down the left leg.
            If udtStyle.NumFTorsoDarts = 0 Then
                AddLineBP(P0, P1)
            Else
                AddArcBP(P0, P2, P1)
            End If

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The side front's part of the yoke seam: an arc from the shoulder column to the
            ' underarm point, and a line to the panel point.
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X - 0.25
            dpP1.Y = dpP0.Y

            AddArcBP(dpP0, dpP1, LVar1)
            AddLineBP(dpP0, ShoulderLeft)
            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    LocateMid(P0, LVar1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)

                    AddArcBP(P0, P2, LVar1)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(LVar1)

                Case 2
                    AddLineBP(LVar1, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    ' dpP1 takes the wrist-side point here, so P1 keeps the left-leg notch for the
                    ' waistline call below.
                    Locate(FArmDepth, BottomWristPt, 3, dpP1)
                    LocateMid(P0, dpP1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            ' A grainline 2 left of the bust point's X, from 2 before the yoke seam in Y to 2 past
            ' the front length.
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = ShoulderRight.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)

            ' The waistline receives P1, the left-leg notch, and the bust point.
            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = LVar3.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            ' The side-front layer's label is placed 3 left of the panel point.
            dpP0.X = ShoulderLeft.X - 3
            dpP0.Y = LVar3.Y - 2
            gsPieceName = "Front"
            DrawText(dpP0, lyUSFront)
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = LVar3.Y + 4
            gsPieceName = "Yoke Front"
            DrawText(dpP0, lyYFront)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYFront, colYFront, True)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            ' The side front moves 4 to the left, and the yoke moves 4 in Y.
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(lyUSFront, dpP0)
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(lyYFront, dpP0)
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Yoked back with a side-back panel, whose seam drops from the yoke seam at the back dart's X
    ''' to the dart point. Like the other princess backs, it moves the arm depth to
    ''' gdFSideseamLength. The underarm point comes from FArmDepth and FSideWaist left by the front.
    ''' The yoke seam height is fixed at 1.5 past that point.
    ''' </summary>
    Friend Sub DressYokedDolmanPrincessBack()
        Dim LVar1, LVar2, LVar3, LVar4, LVar5, LVar6 As modStructures.Point2d
        Dim dSleeveHemCir As Double

        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetExtensions(FExtension, BExtension)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb / 2
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

            BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
            ' The back side seam is matched to the stored front side-seam length.
            Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBNeckPt.Y

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            ' The underarm point comes from the front's FArmDepth and FSideWaist, not from the
            ' back points.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, BottomWristPt, LegLength / 2, LVar1)

            LVar2.X = -gdBodyWidth
            LVar2.Y = LVar1.Y + 1.5


            ' Both panel points sit on the yoke seam at the back dart's X.
            ShoulderLeft.X = BUDartPoint.X
            ShoulderLeft.Y = LVar2.Y
            ShoulderRight.X = BUDartPoint.X
            ShoulderRight.Y = LVar2.Y
            gActiveCAD.SetLayer(, lyYBack)
            gActiveCAD.SetColor(, colYBack)
            DrawYokeBackNeckline(LVar2.Y)

            AddLineBP(NeckPt, TopWristPt)
            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If


            AddLineBP(BottomWristPt, LVar1)
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X + 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)

            AddLineBP(dpP0, LVar2)

            gActiveCAD.SetLayer(, lyUBack)
            gActiveCAD.SetColor(, colUBack)
            DrawAlternateCenterBack(LVar2, BackFinLength, HemAllowance, BExtension, 104, colUBack)

            ' Back panel: the yoke seam from the panel point to the centre back, then a straight
            ' line and an arc down to the dart point.
            AddLineBP(ShoulderLeft, LVar2)
            AddLineBP(BUDartPoint, ShoulderLeft)
            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

            ' Side back: its part of the yoke seam, a line from the panel point to that seam, and
            ' the same line and arc down to the dart point.
            gActiveCAD.SetLayer(, lyUSBack)
            gActiveCAD.SetColor(, colUSBack)
            dpP0.X = ShoulderPt.X
            dpP0.Y = LVar1.Y + 1.5
            dpP1.X = ShoulderPt.X + 0.25
            dpP1.Y = dpP0.Y
            AddArcBP(dpP0, dpP1, LVar1)

            AddLineBP(ShoulderRight, dpP0)

            AddLineBP(BUDartPoint, ShoulderRight)

            dpP0.X = BUDartPoint.X
            dpP0.Y = BUDartPoint.Y + 0.25
            AddArcBP(BUDartPoint, dpP0, ShoulderRight)

            ' A grainline 2 right of the dart's X, from 2 before the yoke seam to 2 past the back
            ' length.
            dpP0.X = BUDartPoint.X + 2
            dpP0.Y = ShoulderRight.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = BackFinLength + 2
            DrawGrainline(dpP0, dpP1)

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(BArmDepth, BSideWaist)
                    Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                    LocateMid(P0, LVar1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, LVar1)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(LVar1)

                Case 2
                    AddLineBP(LVar1, BArmDepth)
                    Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        BSideWaist.X = BArmDepth.X
                    End If
                    AddLineBP(BSideWaist, BArmDepth)
                    Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(BArmDepth, BSideWaist, 3, P0)
                    Locate(BArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(BArmDepth, P2)
                    Locate(P2, BArmDepth, LegLength + 3, P0)
                    DrawMarkings(BArmDepth, P0)
                    CircleMarking(P0)
            End Select
            dSleeveHemCir = LINELENGTH(TopWristPt, BottomWristPt)
            Locate(BottomWristPt, TopWristPt, dSleeveHemCir / 4, LVar3)
            Locate(BottomWristPt, TopWristPt, (dSleeveHemCir / 4) - 0.5, LVar5)
            Locate(LVar3, TopWristPt, 1, LVar4)
            Locate(LVar3, TopWristPt, 1.5, LVar6)
            ' This routine has no Tailored case, so a Tailored placket falls to Case Else and gets
            ' only the cuff-based marks.
            Select Case udtStyleText.SleevePlacket
                Case "Bias Bound"
                    Locate(LVar3, TopWristPt, 3, LVar4)
                    LinePt(LVar3, LVar4, 3, gdRAngle, LVar4)
                    Locate(LVar3, BottomWristPt, 0.125, LVar5)
                    DrawDartLeg(LVar4, LVar5)
                    FilledEaseCircleMarking(LVar5)
                    Locate(LVar3, BottomWristPt, -0.125, LVar5)
                    DrawDartLeg(LVar4, LVar5)

                    DrawDartLeg(LVar3, LVar4)
                Case Else
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 2
                                Locate(LVar3, TopWristPt, 3, LVar4)
                                LinePt(LVar3, LVar4, 3, gdRAngle, LVar4)
                                Locate(LVar3, BottomWristPt, 0.125, LVar5)
                                DrawDartLeg(LVar4, LVar5)
                                FilledEaseCircleMarking(LVar5)
                                Locate(LVar3, BottomWristPt, -0.125, LVar5)
                                DrawDartLeg(LVar4, LVar5)

                                DrawDartLeg(LVar3, LVar4)
                            Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            Case Else
                                FilledEaseCircleMarking(LVar3)
                                EaseCircleMarking(LVar4)
                                EaseRectangleMarking(LVar5)
                                EaseRectangleMarking(LVar6)
                        End Select
                    End If
            End Select
            EmpirePrincessBackWaistline()
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = LVar2.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, lyUBack)
            dpP0.X = BUDartPoint.X + 1
            dpP0.Y = LVar2.Y - 2
            gsPieceName = "Side Back"
            DrawText(dpP0, lyUSBack)
            dpP0.X = -(gdBodyWidth - 3)
            dpP0.Y = LVar2.Y + 4
            gsPieceName = "Yoke Back"
            DrawText(dpP0, lyYBack)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUBack, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSBack, colUSBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyYBack, colYBack, True)
            ' The back moves -(SleeveLength + 6) * 2 and the side back -SleeveLength * 2;
            ' SleeveLength 22 gives -56 and -44. The yoke takes the back's X and moves 4 in Y, and
            ' gdBackXOffset keeps that X.
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            SeparatePieces(lyUBack, dpP0)
            dpP0.X = (-(udtSetting.SleeveLength * 2))
            dpP0.Y = 0
            SeparatePieces(lyUSBack, dpP0)
            dpP0.X = (-((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 4
            SeparatePieces(lyYBack, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Cross-panel front. It builds centre and side fronts like the other princess fronts, then
    ''' flips the X of the bodice points about X = 0. It then draws, on the front layer, a line from
    ''' the neck to the mirrored bust point and on down to the waist. The neckline is computed with
    ''' CalcNeckline and CalcNeckShoulderPoints rather than drawn. The flipped points stay in the
    ''' module fields after it returns.
    ''' </summary>
    Friend Sub DressDolmanCrossPanelFront()
        Dim LVar As modStructures.Point2d
        Try
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cb / 2
            ' CalcSheathSideBustDart sets FArmDepth itself before it uses it; this routine's arm
            ' depth is set after the call.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            ' The front extension goes into a local variable, leaving the module's FExtension
            ' unchanged.
            Dim fBtmExt As Double
            fBtmExt = 0
            GetExtensions(fBtmExt, BExtension)
            ' The neck and shoulder positions are read from gdpFNeckPt and gdpFShldPt just after
            ' these two calculations.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, LVar)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, LVar)
            FilledRectangleMarking(P0)
            ' P1 is the notch 2 along the right dart leg from the bust point.
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)

            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                ' DolmanUnderarmSeamFront is not called here, so the hem allowance is given
                ' FArmDepth where the other dolman fronts pass MidSidePt.
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, FArmDepth)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)

                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpirePrincessFrontWaistline(LVar, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            ' A centre-front grainline on X = 0, from the finished length to the bust point's
            ' height.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y
            DrawGrainline(dpP0, dpP1)

            ' giFBodySide is set to 1, and each listed point is mirrored by negating X;
            ' FUDartPoint.X of -4 becomes 4. This moves that half of the layout to the other side
            ' of the centre line.
            giFBodySide = 1
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            FLDartPoint.X = -FLDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            WaistRightDart.X = -WaistRightDart.X

            dpP0.X = udtMeas.BustPoint
            dpP0.Y = udtMeas.BustDepth
            ' The cross edge runs from the unmirrored neck point to the mirrored bust point, then
            ' down to the mirrored right dart's X at side-waist height. The waist is closed from X
            ' = 0 to that X.
            AddLineBP(NeckPt, FUDartPoint)
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(FUDartPoint, dpP1)
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(dpP0, dpP1)

            If udtStyle.ULength = 2 Then BeltFront()
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            ' Only the side front is moved, 3 to the left.
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lyUSFront, dpP0)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Kimono version of DressDolmanCrossPanelFront, with a sleeve tipped 4 degrees and the kimono
    ''' hem allowance and underarm styles. Unlike the dolman cross panel, it sets the arm depth
    ''' before CalcSheathSideBustDart, and blousing shifts the dart ends as well. The same X
    ''' mirroring at the end leaves flipped points in the module fields.
    ''' </summary>
    Friend Sub DressKimonoCrossPanelFront()
        Dim LVar As modStructures.Point2d
        Try

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            Dim fBtmExt As Double
            fBtmExt = 0
            ' As in the dolman cross panel, the front extension goes to a local variable, so
            ' FExtension is untouched.
            GetExtensions(fBtmExt, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' Tipped by -4 degrees at an unchanged length, as in DressKimonoFront.
            dAngle = DEG2RAD(4)

            LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)

            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y

            ' Bloused after the dart ends are copied, so the ends move together with the side
            ' waist.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
            WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing
            WaistDartCenter.Y = WaistDartCenter.Y - udtSetting.Blousing

            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            gActiveCAD.SetLayer(, lyUSFront)
            gActiveCAD.SetColor(, colUSFront)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, LVar)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, LVar)
            FilledRectangleMarking(P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)

            FilledRectangleMarking(ShoulderPt)

            If udtStyle.SleeveCuff = 0 Then
                DrawHemline(TopWristPt, BottomWristPt)
                DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
            Else
                AddLineBP(TopWristPt, BottomWristPt)
            End If
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            Select Case udtStyle.KimonoStyle
                Case 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case 2
                    AddLineBP(BottomWristPt, FArmDepth)
                    Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                    RectangleMarking(dpP0)
                    If udtStyle.WaistFit = 3 Then
                        FSideWaist.X = FArmDepth.X
                    End If
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
                    DrawDiamondMarking(dpP0)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    LocateMid(P0, P1, P2)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)
            End Select

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            EmpirePrincessFrontWaistline(LVar, FUDartPoint)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, lyUFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            DrawText(dpP0, lyUSFront)

            gActiveCAD.SetLayer(, lyUFront)
            gActiveCAD.SetColor(, colUFront)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y
            DrawGrainline(dpP0, dpP1)

            ' Mirrored as in the dolman cross panel; ArmscyeTop, UarmMid and LArmMid are negated
            ' along with the points computed in this routine.
            giFBodySide = 1
            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            FLDartPoint.X = -FLDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            WaistRightDart.X = -WaistRightDart.X

            dpP0.X = udtMeas.BustPoint
            dpP0.Y = udtMeas.BustDepth
            AddLineBP(NeckPt, FUDartPoint)
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(FUDartPoint, dpP1)
            dpP0.X = 0
            dpP0.Y = FSideWaist.Y
            dpP1.X = WaistRightDart.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(dpP0, dpP1)

            ' Allowances and the belt are added first; the side front then moves 3 to the left,
            ' and KimonoStyle 2 adds the gusset last.
            If udtSetting.SeamAll > 0 Then AddSeams(lyUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSFront, colUSFront, True)
            If udtStyle.ULength = 2 Then BeltFront()
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lyUSFront, dpP0)

            If udtStyle.KimonoStyle = 2 Then DrawGusset()
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
End Module
