' Drafts three sleeve patterns (bishop, bell and cap) onto the active CAD drawing's sleeve layer.
' Each routine turns the front and back armhole lengths plus ease into a cap height and two bicep
' halves using the right-triangle relation. It then places cap, underarm and wrist points with the
' back half at negative x, the front at positive x and Cap0 on x = 0 at the top. Finally it draws
' arcs and lines through those points and adds ease, tag, notch, grainline and label markings. All
' three routines read and write shared variables (scratch points such as dpP0, dpP1 and Cap1–Cap5,
' and results such as gdFCapLength, gdBCapLength, gdCapDiff and gdFinWrist), so each step relies
' on the values left by the steps before it. Exceptions are caught and passed to GeneralError with
' the routine's own name rather than rethrown.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Partial Module modSleeves

    'Shirt sleeve variables - start

    Friend Sub BishopSleeve()
        ' Bishop sleeve: the top sits at gdShWrist and the underarm level is Cap below it, so the
        ' wrist line lies SleeveLength below the underarm. Before drawing, the back points are
        ' re-placed about Cap2 and the front points about Cap0, Cap4 and Cap5 with LinePt, using
        ' multiples of DartAngle.
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            ' ArmholeType picks the cap-height ratio; there is no Case Else, so any other value
            ' leaves CapHeight as the previous draft set it.
            Select Case udtStyle.ArmholeType
                Case 1 'Normal
                    CapHeight = 0.6 - gdCapIncrement
                Case 2 'High
                    CapHeight = 0.5 - gdCapIncrement
                Case 3 'Low
                    CapHeight = 0.3 - gdCapIncrement
            End Select
            ' Worked example: with both caplines 10, a ratio of 0.6 and SleeveCapHeight 0, Cap =
            ' 10 × 0.6 = 6, each bicep half is √(100 − 36) = 8 and Bicep = 16. Cap must not exceed
            ' either capline, or Math.Sqrt returns NaN and every point built from the bicep halves
            ' becomes NaN.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(((BCapline ^ 2) - (Cap ^ 2)))
            FBicep = Math.Sqrt(((FCapline ^ 2) - (Cap ^ 2)))
            Bicep = BBicep + FBicep
            ' Elbow is limited by the measured bicep: with Bicep 16 and udtMeas.Bicep 15 it is
            ' 14.875; with a measured 17 it is 16 − 0.25 = 15.75.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = gdShWrist
            ' ShldElbow sits halfway up the underarm height plus 1; it sets the lower end of the
            ' PtA–PtB guide and the elbow points' Y.
            UArmLength = SlvLength - Cap
            ShldElbow = (UArmLength / 2) + 1
            ' Locate is given the point seven-eighths of BBicep out on the underarm line, the
            ' point Bicep/8 left of centre at the top, and BBicep/8, and fills Cap1. Cap3 uses the
            ' same pair reversed with Bicep/8. The front uses three-quarters of FBicep with
            ' FBicep/4 for Cap4 and Bicep/8 for Cap5.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = (BBicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap1)
            ' Cap2 comes from two guide pairs: PtA–PtB runs from the back bicep midpoint to a
            ' quarter Elbow left of centre at ShldElbow, and PtC–PtD joins the two points used for
            ' Cap1. FindInt fills Cap2 from these pairs, and Locate with −0.25 toward PtA then
            ' moves it again before any drawing.
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            modCalculations.FindInt(PtA, PtB, PtC, PtD, Cap2)
            modCalculations.Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap3)
            'fbicep
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            modCalculations.Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap5)
            ' The wrist Y on both sides is BUArmPt.Y minus SleeveLength. The wrist X values start
            ' at the bicep widths and are replaced later.
            Cap0.X = 0
            Cap0.Y = SlvLength
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -BBicep
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = FBicep
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            'Notched and Eased Bicep
            dpP0.X = Cap2.X
            dpP0.Y = 0
            DartAngle = modCalculations.INCHtoRAD(Cap2, dpP0, 1.5)
            LegLength = modCalculations.LINELENGTH(Cap2, BUArmPt)
            ' LinePt is given the current Cap2–BUArmPt length and an angle, and its result
            ' replaces BUArmPt. dpP1 must be built from the new BUArmPt, and Cap1 must be replaced
            ' before the arc uses it.
            modCalculations.LinePt(Cap2, BUArmPt, LegLength, -(DartAngle * 2.5), BUArmPt)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            LegLength = modCalculations.LINELENGTH(Cap2, Cap1)
            modCalculations.LinePt(Cap2, Cap1, LegLength, -(DartAngle * 2.5), Cap1)
            ' The lower back cap is an arc through the moved BUArmPt, a point 0.25 inside it, and
            ' Cap1; its length BCap1 starts the back cap total.
            modFunctionCalls.AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = modCalculations.LENGTHOFARC(BUArmPt, dpP1, Cap1)

            'Cap Line
            LegLength = modCalculations.LINELENGTH(Cap3, Cap2)
            ' Cap2 moves here, after it has served as the pivot for BUArmPt and Cap1 but before it
            ' serves as the pivot for BWristPt, so reordering these steps changes the back wrist
            ' point.
            modCalculations.LinePt(Cap3, Cap2, LegLength, -(DartAngle * 1.5), Cap2)
            LegLength = modCalculations.LINELENGTH(Cap3, Cap0)
            modCalculations.LinePt(Cap0, Cap3, LegLength, -(DartAngle * 1.5), Cap3)
            modFunctionCalls.AddLineBP(Cap1, Cap3)
            ' The straight Cap1–Cap3 segment is the middle back cap length, and the ease mark sits
            ' 1.5 from Cap1 along it.
            BCap2 = modCalculations.LINELENGTH(Cap1, Cap3)
            modCalculations.Locate(Cap1, Cap3, 1.5, dpEasePt)
            modMarkings.EaseCircleMarking(dpEasePt)
            'Tag back bicep length only
            modCalculations.Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            modMarkings.FilledCircleMarking(P0)

            ' The top back arc runs from the centre top through a point 0.25 to its left to Cap3;
            ' gdBCapLength then sums arc, line and arc.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            modFunctionCalls.AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3
            ' BWristPt is re-placed about the moved Cap2, and BUArmLength stores the back seam
            ' length so the front seam can be matched to it.
            LegLength = modCalculations.LINELENGTH(Cap2, BWristPt)
            modCalculations.LinePt(Cap2, BWristPt, LegLength, -(DartAngle * 2.5), BWristPt)
            modFunctionCalls.AddLineBP(BUArmPt, BWristPt)
            BUArmLength = modCalculations.LINELENGTH(BUArmPt, BWristPt)

            ' The front mirrors the back with positive angles. Cap5 is re-placed about Cap0 before
            ' the top arc, FUarmPt about Cap4, and only then Cap4 about Cap5, so the lower front
            ' arc joins the new Cap4 to an underarm point placed from the old one.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            LegLength = modCalculations.LINELENGTH(Cap0, Cap5)
            modCalculations.LinePt(Cap0, Cap5, LegLength, (DartAngle * 2.5), Cap5)
            modFunctionCalls.AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap5)
            LegLength = modCalculations.LINELENGTH(Cap4, FUarmPt)
            modCalculations.LinePt(Cap4, FUarmPt, LegLength, (DartAngle * 2.5), FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            LegLength = modCalculations.LINELENGTH(Cap5, Cap4)
            modCalculations.LinePt(Cap5, Cap4, LegLength, (DartAngle * 2.5), Cap4)
            modFunctionCalls.AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = modCalculations.LENGTHOFARC(Cap4, dpP1, FUarmPt)
            modFunctionCalls.AddLineBP(Cap4, Cap5)
            FCap2 = modCalculations.LINELENGTH(Cap4, Cap5)
            gdFCapLength = FCap1 + FCap2 + FCap3
            modMarkings.EaseCircleMarking(Cap4)
            'Tag front bicep length only
            modCalculations.Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            modMarkings.FilledRectangleMarking(dpP1)
            LegLength = modCalculations.LINELENGTH(Cap5, FWristPt)
            modCalculations.LinePt(Cap5, FWristPt, LegLength, (DartAngle * 2.5), FWristPt)
            ' After FWristPt is re-placed, Locate is given BUArmLength from FUarmPt, so the front
            ' seam length is set from the back seam.
            modCalculations.Locate(FUarmPt, FWristPt, BUArmLength, FWristPt)
            modFunctionCalls.AddLineBP(FUarmPt, FWristPt)
            ' Both hem arcs end at the centre point 0.25 below the wrist level. The front arc's
            ' middle point is 0.25 inside FWristPt; the back's is 0.25 inside and 0.1 below
            ' BWristPt. gdFinWrist is measured from the back arc alone.
            dpP0.X = FWristPt.X - 0.25
            dpP0.Y = FWristPt.Y
            dpP1.X = 0
            dpP1.Y = (BUArmPt.Y - (udtSetting.SleeveLength + 0.25))
            modFunctionCalls.AddArcBP(FWristPt, dpP0, dpP1)
            dpP0.X = (BWristPt.X + 0.25)
            dpP0.Y = BWristPt.Y - 0.1
            dpP1.X = 0
            dpP1.Y = (BUArmPt.Y - (udtSetting.SleeveLength + 0.25))
            modFunctionCalls.AddArcBP(BWristPt, dpP0, dpP1)
            gdFinWrist = modCalculations.LENGTHOFARC(BWristPt, dpP0, dpP1)

            Dim ptChkpnt As New modStructures.Point2d
            Dim ptChkpnt2 As New modStructures.Point2d
            ' A positive SleevePlacket takes priority, and the cuff branch is then skipped. The
            ' checkpoint lies along the back hem arc at a third of gdFinWrist less 0.5, which is
            ' 2.5 for a wrist of 9.
            If udtStyle.SleevePlacket > 0 Then

                dpP1.X = (BWristPt.X + 0.25)
                dpP1.Y = BWristPt.Y - 0.1
                dpP0.X = 0
                dpP0.Y = (BUArmPt.Y - (udtSetting.SleeveLength + 0.25))
                modFunctionCalls.LocatePtArc(BWristPt, dpP1, dpP0, (gdFinWrist / 3) - 0.5, ptChkpnt)

                ' Draw Backing
                modCalculations.Locate(ptChkpnt, dpP0, 0.25, ptChkpnt2)

                ' The style text chooses the case; placket text matching neither case gets its
                ' checkpoints computed but nothing drawn.
                Select Case udtStyleText.SleevePlacket

                    'Draw Placket Backing and available text for each style
                    Case "Tailored"
                        ' Tailored draws one leg from the checkpoint to a point 1 to the right and
                        ' botLen (4.5) higher, with its label at the fixed Y of 2.5.
                        Dim botLen As Double = 4.5
                        'Draw Dart Legs from Checkpoint
                        dpP1.X = ptChkpnt.X + 1
                        dpP1.Y = ptChkpnt.Y + botLen
                        modMarkings.DrawDartLeg(ptChkpnt, dpP1)

                        'Add text to slash lines
                        dpP0.X = ptChkpnt.X + 0.5
                        dpP0.Y = 2.5

                        ' DrawTextToAngle is given only a position and an angle, so the label text
                        ' travels in gsPieceName, which the sleeve name overwrites further down.
                        gsPieceName = "Slash Line"
                        modText.DrawTextToAngle(dpP0, gdRAngle)


                    ' Bias Bound draws three legs: from the checkpoint, from 0.125 to its right,
                    ' and from ptChkpnt2. All three end at one point 1 right of the checkpoint and
                    ' 3 above the front wrist.
                    Case "Bias Bound"
                        'Draw Dart Legs from Checkpoint
                        dpP1.X = ptChkpnt.X + 1
                        dpP1.Y = FWristPt.Y + 3
                        modMarkings.DrawDartLeg(ptChkpnt, dpP1)

                        dpP0.X = ptChkpnt.X + 0.125
                        dpP0.Y = ptChkpnt.Y

                        dpP1.X = ptChkpnt.X + 1
                        dpP1.Y = FWristPt.Y + 3
                        modMarkings.DrawDartLeg(dpP0, dpP1)

                        dpP1.X = ptChkpnt.X + 1
                        dpP1.Y = FWristPt.Y + 3
                        modMarkings.DrawDartLeg(ptChkpnt2, dpP1)

                End Select

            ElseIf udtStyle.SleeveCuff > 0 Then

                ' For a cuff, the two circle marks sit at a third of gdFinWrist minus and plus 0.5
                ' along the back hem arc, so they are 1 apart: with gdFinWrist 9 they fall at 2.5
                ' and 3.5.
                dpP1.X = (BWristPt.X + 0.25)
                dpP1.Y = BWristPt.Y - 0.1
                dpP0.X = 0
                dpP0.Y = (BUArmPt.Y - (udtSetting.SleeveLength + 0.25))
                modFunctionCalls.LocatePtArc(BWristPt, dpP1, dpP0, (gdFinWrist / 3) - 0.5, ptChkpnt)
                modFunctionCalls.LocatePtArc(BWristPt, dpP1, dpP0, (gdFinWrist / 3) + 0.5, ptChkpnt2)

                'Draw Checkpoint
                modMarkings.CircleMarking(ptChkpnt)
                modMarkings.CircleMarking(ptChkpnt2)

            End If

            ' In inches, each side's excess of cap over armhole is rounded to 2 places. In
            ' centimetres the excesses are scaled by dUnits, but CapDiff comes from the unscaled
            ' values. Example: a front excess of 0.8 and a back excess of 0.4 give CapDiff 0.2 and
            ' a total gdCapDiff of 1.2. Other iUnits values leave all three variables unchanged.
            Select Case udtGlobal.iUnits
                Case 0 '"Inches"
                    gdCapDiff = Math.Round((gdFCapLength - gdFArmLength), 2)
                    gdBCapDiff = Math.Round((gdBCapLength - gdBArmLength), 2)
                    CapDiff = Math.Round(((gdCapDiff - gdBCapDiff) / 2), 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1 '"Centimeters"
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    CapDiff = Math.Round((((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2), 3)
                    gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            ' The bicep width is the straight distance between the underarm points after they were
            ' re-placed, not Bicep.
            gdBicepWidth = modCalculations.LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            modMarkings.DrawGrainline(dpP0, dpP1)

            ' The notch is offset CapDiff from centre: with CapDiff 0.2 it is a 0.25 tick down
            ' from the top at x = −0.2.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            modMarkings.DrawNotch(dpP0, dpP1)
            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            modText.DrawText(dpP0, lySleeve)

            ' AddSeams runs after every sleeve entity above is drawn, and only when SeamAll is
            ' positive.
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lySleeve, colSleeve, True)

        Catch ex As Exception
            Dim sProcName As String
            ' The error is reported under this routine's name and not rethrown, so the caller
            ' continues with whatever shared values were set before the failure.
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bell sleeve: the underarm sits at y = SleeveLength and the wrist at y = 0, directly below
    ''' the underarm points. The seams are re-placed by DartAngle × DartLegLen, and the hem arc dips
    ''' 1 below the wrist at centre.
    ''' </summary>
    Friend Sub BellSleeve()
        Dim DartLegLen As Double = 0
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            ' The Normal and High ratios are lower than in the bishop sleeve, which gives a
            ' smaller Cap for the same armhole.
            Select Case udtStyle.ArmholeType
                Case 1 'Normal
                    CapHeight = 0.5 - gdCapIncrement
                Case 2 'High
                    CapHeight = 0.4 - gdCapIncrement
                Case 3 'Low
                    CapHeight = 0.3 - gdCapIncrement
            End Select

            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(((BCapline ^ 2) - (Cap ^ 2)))
            FBicep = Math.Sqrt(((FCapline ^ 2) - (Cap ^ 2)))
            Bicep = BBicep + FBicep

            ' ShoulderHeight raises the top, Cap0, without changing the bicep halves computed from
            ' the caplines.
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            Cap0.X = 0
            Cap0.Y = SlvLength
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BWristPt.X = -BBicep
            BWristPt.Y = 0

            FUarmPt.X = FBicep
            FUarmPt.Y = BUArmPt.Y
            FWristPt.X = FBicep
            FWristPt.Y = BWristPt.Y
            ' A short underarm uses the smaller multiplier: with SleeveLength 10 and a default
            ' wrist length of 24, 10 < 12 gives 1.5.
            If UArmLength < udtDefault.SleeveWristLen / 2 Then
                DartLegLen = 1.5
            Else
                DartLegLen = 2.5
            End If

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            'Notched and Eased Bicep
            LegLength = modCalculations.LINELENGTH(BUArmPt, Cap0)
            ' Locate is given a third of the BUArmPt–Cap0 length to fill Cap1. DartAngle then
            ' comes from Cap1 and the point below it on y = 0, with an amount of 2.
            modCalculations.Locate(BUArmPt, Cap0, LegLength / 3, Cap1)
            dpP0.X = Cap1.X
            dpP0.Y = 0
            DartAngle = modCalculations.INCHtoRAD(Cap1, dpP0, 2)


            ' Type 3 draws one arc over the whole cap and splits its length evenly, so a 20-unit
            ' arc gives 10 per side. Otherwise each side gets two arcs, meeting at Cap1 or Cap2,
            ' with an ease mark at that point.
            Select Case udtStyle.ArmholeType
                Case 3 ' If cleaned finished
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    modFunctionCalls.AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = modCalculations.LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
                    gdBCapLength = gdFCapLength

                Case Else
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    modFunctionCalls.AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = modCalculations.LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    modMarkings.EaseCircleMarking(Cap1)
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    modFunctionCalls.AddArcBP(Cap0, dpP1, Cap1)
                    BCap2 = modCalculations.LENGTHOFARC(Cap0, dpP1, Cap1)
                    gdBCapLength = BCap1 + BCap2
                    'Tag back bicep length only
                    modFunctionCalls.LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
                    modMarkings.FilledCircleMarking(P0)

                    LegLength = modCalculations.LINELENGTH(FUarmPt, Cap0)
                    modCalculations.Locate(FUarmPt, Cap0, LegLength / 3, Cap2)
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    modFunctionCalls.AddArcBP(Cap0, dpP1, Cap2)
                    FCap1 = modCalculations.LENGTHOFARC(Cap0, dpP1, Cap2)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    modFunctionCalls.AddArcBP(Cap2, dpP1, FUarmPt)
                    FCap2 = modCalculations.LENGTHOFARC(Cap2, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2
                    modMarkings.EaseCircleMarking(Cap2)
                    'Tag front bicep length only
                    dpP0.X = 0.25
                    dpP0.Y = SlvLength
                    modFunctionCalls.LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
                    modMarkings.FilledRectangleMarking(dpP0)
            End Select


            LegLength = modCalculations.LINELENGTH(BUArmPt, BWristPt)

            ' The back wrist point is re-placed with a negative multiple and the front with a
            ' positive one, each keeping its original seam length.
            modCalculations.LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * DartLegLen), BWristPt)

            modFunctionCalls.AddLineBP(BUArmPt, BWristPt)

            LegLength = modCalculations.LINELENGTH(FUarmPt, FWristPt)
            modCalculations.LinePt(FUarmPt, FWristPt, LegLength, (DartAngle * DartLegLen), FWristPt)
            modFunctionCalls.AddLineBP(FUarmPt, FWristPt)
            dpP1.X = 0
            dpP1.Y = BWristPt.Y - 1 'sleeve hem
            modFunctionCalls.AddArcBP(BWristPt, dpP1, FWristPt)
            gdSleeveSloperYOffset = SlvLength
            gdFinWrist = modCalculations.LENGTHOFARC(BWristPt, dpP1, FWristPt)
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            modMarkings.DrawGrainline(dpP0, dpP1)
            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            modText.DrawText(dpP0, lySleeve)

            ' CapDiff comes from CalcSleeveCapDiff, given the underarm points and the top height,
            ' instead of the units switch used by the other two routines.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            modMarkings.DrawNotch(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lySleeve, colSleeve, True)
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cap sleeve: it builds the same cap points as the bishop sleeve but does not re-place them,
    ''' sets the top at Cap + SleeveLength, and derives its wrist ends by Locate with a distance of
    ''' 1 from each underarm point.
    ''' </summary>
    Friend Sub CapSleeve()
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            Select Case udtStyle.ArmholeType
                Case 1 'Normal
                    CapHeight = 0.6 - gdCapIncrement
                Case 2 'High
                    CapHeight = 0.4 - gdCapIncrement
                Case 3 'Low
                    CapHeight = 0.2 - gdCapIncrement
            End Select

            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(((BCapline ^ 2) - (Cap ^ 2)))
            FBicep = Math.Sqrt(((FCapline ^ 2) - (Cap ^ 2)))
            Bicep = BBicep + FBicep
            ' Cap drops by 0.5 only after the bicep halves are computed, so the widths use the
            ' full cap and the height uses the reduced one. For caplines of 10, halves of 8 come
            ' from a Cap of 6, while the top sits at 5.5 + SleeveLength.
            Cap = Cap - 0.5
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ' ShldElbow here is SleeveElbowDepth below the underarm. Wrist is half the bicep, so a
            ' 16 bicep starts the wrist points at x = ±8 on y = 0.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = (Bicep / 2)
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = (BBicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            modCalculations.FindInt(PtA, PtB, PtC, PtD, Cap2)
            modCalculations.Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap3)
            'fbicep
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            modCalculations.Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = (Bicep / 8)
            modCalculations.Locate(dpP0, dpP1, Distance, Cap5)
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = 0
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = 0
            ' Each wrist point is replaced by Locate given 1 from its underarm point, then moved
            ' 0.125 toward the centre. This must happen before MidHem, which is built from the new
            ' BWristPt.
            modCalculations.Locate(FUarmPt, FWristPt, 1, FWristPt)
            modCalculations.Locate(BUArmPt, BWristPt, 1, BWristPt)
            FWristPt.X = FWristPt.X - 0.125
            BWristPt.X = BWristPt.X + 0.125

            ' LinePt builds MidHem from BWristPt toward BUArmPt with 0.5 and −gdRAngle, and it is
            ' then lowered 0.1; the hem arc runs through it from the back wrist to the front
            ' wrist.
            modCalculations.LinePt(BWristPt, BUArmPt, 0.5, -gdRAngle, MidHem)

            MidHem.Y = MidHem.Y - 0.1
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            'Notched and Eased Bicep
            Select Case udtStyle.ArmholeType
                Case 1, 2 'Normal & High 
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    modFunctionCalls.AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = modCalculations.LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    'Cap Line
                    modFunctionCalls.AddLineBP(Cap1, Cap3)
                    BCap2 = modCalculations.LINELENGTH(Cap1, Cap3)
                    modCalculations.Locate(Cap1, Cap3, 1.5, dpEasePt)
                    modMarkings.EaseCircleMarking(dpEasePt)
                    'Tag back bicep length only
                    modCalculations.Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    modMarkings.FilledCircleMarking(P0)

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    modFunctionCalls.AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3

                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    modFunctionCalls.AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap5)

                    modFunctionCalls.AddLineBP(Cap4, Cap5)
                    FCap2 = modCalculations.LINELENGTH(Cap4, Cap5)

                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    modFunctionCalls.AddArcBP(Cap4, dpP1, FUarmPt)
                    modMarkings.EaseCircleMarking(Cap4)
                    FCap3 = modCalculations.LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    modCalculations.Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    modMarkings.FilledRectangleMarking(dpP1)

                Case 3 'low Arm cleaned finished
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    modFunctionCalls.AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = modCalculations.LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0

            End Select

            modFunctionCalls.AddLineBP(BUArmPt, BWristPt)

            modFunctionCalls.AddLineBP(FUarmPt, FWristPt)
            modFunctionCalls.AddArcBP(BWristPt, MidHem, FWristPt)

            ' For Low, the back difference becomes −gdBArmLength. CapDiff is forced to 0
            ' afterwards, but gdCapDiff keeps the sum.
            Select Case udtGlobal.iUnits
                Case 0 '"Inches"
                    gdCapDiff = Math.Round((gdFCapLength - gdFArmLength), 2)
                    gdBCapDiff = Math.Round((gdBCapLength - gdBArmLength), 2)
                    CapDiff = Math.Round(((gdCapDiff - gdBCapDiff) / 2), 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1 '"Centimeters"
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    CapDiff = Math.Round((((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2), 3)
                    gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select
            If udtStyle.ArmholeType = 3 Then CapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = modCalculations.LINELENGTH(BUArmPt, FUarmPt)

            ' Here the grainline shares x = −CapDiff with the notch, so both move together; a Low
            ' armhole keeps both on the centre line.
            dpP0.X = -CapDiff
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            modMarkings.DrawGrainline(dpP0, dpP1)
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            modMarkings.DrawNotch(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 1
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            modText.DrawText(dpP0, lySleeve)

            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lySleeve, colSleeve, True)

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
