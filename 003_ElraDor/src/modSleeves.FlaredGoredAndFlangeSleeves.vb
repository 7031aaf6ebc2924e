' Drafts two sleeve patterns into the active CAD drawing: a flared gored sleeve cut as back, mid
' and front pieces, and a one-piece flange sleeve with widened cap panels. Both routines turn the
' cap lines into a cap height and back and front bicep half-widths, then place cap points with
' Locate and FindInt. They draw arcs and lines with AddArcBP and AddLineBP, and store the measured
' cap lengths in shared variables such as gdBCapLength, gdFCapLength and gdCapDiff. The point
' variables dpP0, dpP1, P0 and P1 are shared scratch values that are reassigned again and again,
' so each drawing call must come right after the assignments it depends on.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modSleeves

    ''' <summary>
    ''' The coordinate frame puts the hem on y = 0, the bicep line on y = UArmLength and the cap top
    ''' on y = SlvLength, at x = 0. Back points have negative x and front points have positive x.
    ''' Any exception is passed to GeneralError, and anything already drawn stays in the drawing.
    ''' </summary>
    Friend Sub FlaredGoredSleeve()
        Dim OutPt1 As Point2d = Nothing
        Dim OutPt2 As Point2d = Nothing

        Try
            gbShirtSleeve = False
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Sleeve Cap = ((Back section of top of arm + Front section of top of arm) / 2 * Cap Height) + Cap Ease, Back section and Front section are straight line lengths
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
            ' Math.Sqrt returns NaN for a negative argument and does not throw, so a cap taller
            ' than its cap line does not reach the Catch. For example, BCapline 5 and Cap 3 give
            ' BBicep 4.
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2) ' Figure out half of back bicep with Pythagorean Theorem
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)  ' Figure out the front bicep with Pythagorean Theorem
            Bicep = BBicep + FBicep ' Add halfs for total
            ' Elbow is used only for the guide point PtB; the elbow points take their widths from
            ' SleeveElbowCir. For example, Bicep 13 against a measured 12 gives Elbow 11.875,
            ' while Bicep 11 gives 10.75.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125 ' if Bicep is more than Bicep measurement, Elbow = Bicep measurement - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2 ' 1/2 of the Elbow Circumference
            BElbow = udtSetting.SleeveElbowCir / 2 ' 1/2 Elbow Circumference
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' This is the x value halfway between -BBicep and FBicep. For example, BBicep 6 and
            ' FBicep 7 give -(6 - 6.5) = 0.5.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth ' Shoulder Elbow = Upper Arm Length - Elbow Depth
            Wrist = udtSetting.SleeveHemCir / 2 ' Wrist = Hem circumference / 2
            ' Back Cap Point 1
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            ' Back Cap Point 2
            PtA.X = -(BBicep - BBicep / 2) 'D4
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8) 'D3
            PtD.Y = UArmLength
            ' Intersecting !AR and !BW
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            ' point away from AR to go out on cap line
            Locate(Cap2, PtA, -0.25, Cap2)
            ' Back Cap Point 3
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)
            ' Front Cap Point 1
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            ' Front Cap Point 2
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            ' Back Bicep Point
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            ' Back Elbow Point
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            'Front Bicep Point
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            ' Front Elbow Point
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' Back Wrist Point
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' Front Wrist Point
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' First point on the hemline
            Locate(BWristPt, FWristPt, udtSetting.SleeveHemCir / 3, OutPt1) ' BHem
            Locate(FWristPt, BWristPt, udtSetting.SleeveHemCir / 3, OutPt2) ' FHem
            ' Draw Back Upper Arm
            Select Case udtStyle.ArmholeType
                Case 1, 2

                    gActiveCAD.SetLayer(-1, lySleeve) ' Sleeve
                    gActiveCAD.SetColor(-1, colSleeve)
                    ' dpP1 sits 0.25 inward of the back bicep point on the bicep line, and the
                    ' same three points are passed to LENGTHOFARC so that BCap1 measures the arc
                    ' just drawn.
                    dpP1.X = BUArmPt.X + 0.25
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)

                    ' CAP LENGTH
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3)
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    ' The notch goes gdBArmBot minus the arc length along the straight cap line,
                    ' so the cap length measured from the bicep equals gdBArmBot. For example, 3 -
                    ' 1.2 puts it 1.8 along the line.
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
                    ' TOP LINE NOTCH
                    Locate(BWristPt, BUArmPt, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(BUArmPt, P0)
                    ' The mid piece places the same circle notch with the identical call at 158,
                    ' so the two seams carry matching marks.
                    Locate(OutPt1, Cap3, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap3, P1)
                    dpP0.X = BWristPt.X - udtSetting.SleeveFlare / 3
                    dpP0.Y = BWristPt.Y
                    dpP1.X = OutPt1.X + udtSetting.SleeveFlare / 3
                    dpP1.Y = OutPt1.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    CircleMarking(P1)
                    AddLineBP(dpP0, dpP1)

                    ' Grainline
                    LocateMid(P0, P1, dpP0)
                    dpP0.Y = SlvLength - 4
                    dpP1.X = dpP0.X
                    dpP1.Y = gdShWrist - (udtSetting.SleeveLength - 2)
                    DrawGrainline(dpP0, dpP1)
                    ' Text on back sleeve
                    dpP0.X = dpP0.X - 2
                    dpP0.Y = SlvLength - 6
                    gsPieceName = udtStyleText.SleeveStyle & " Back Sleeve"
                    DrawText(dpP0, lySleeve)

                    ' Draw Front, Mid and Under Arm
                    gActiveCAD.SetLayer(-1, lyUSleeve) ' USleeve
                    gActiveCAD.SetColor(-1, colUSleeve)
                    ' Back Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3
                    '  Front Cap
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
                    ' TOP LINE NOTCH
                    Locate(OutPt1, Cap3, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(Cap3, P0)
                    CircleMarking(P0)
                    Locate(OutPt2, Cap5, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap5, P1)
                    RectangleMarking(P1)
                    ' The mid piece's seams flare outward, toward the back and toward the front,
                    ' so each one overlaps the flare of the neighboring piece.
                    dpP0.X = OutPt1.X - udtSetting.SleeveFlare / 3
                    dpP0.Y = OutPt1.Y
                    dpP1.X = OutPt2.X + udtSetting.SleeveFlare / 3
                    dpP1.Y = OutPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    AddLineBP(dpP0, dpP1)

                    ' Draw Grainline
                    dpP0.X = 0
                    dpP0.Y = SlvLength - 2
                    dpP1.X = 0
                    dpP1.Y = BWristPt.Y + 1
                    DrawGrainline(dpP0, dpP1)

                    ' Write Text on Under Sleeve
                    dpP0.X = -1
                    dpP0.Y = SlvLength - 3
                    gsPieceName = udtStyleText.SleeveStyle & " Mid Sleeve"
                    DrawText(dpP0, lyUSleeve)

                    ' Draw Front Upper Arm
                    gActiveCAD.SetLayer(-1, lyUCFront) ' UCFRONT
                    gActiveCAD.SetColor(-1, colUCFront)
                    AddLineBP(Cap4, Cap5) ' FCap2
                    FCap2 = LINELENGTH(Cap4, Cap5)
                    EaseCircleMarking(Cap4)
                    dpP1.X = FUarmPt.X - 0.25
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt) ' FCap3
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    ' The front notch is placed the same way as the back one, at gdFArmBot - FCap3
                    ' along the line from Cap4 toward Cap5, so the cap length from the front bicep
                    ' equals gdFArmBot.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
                    ' TOP LINE NOTCH
                    Locate(FWristPt, FUarmPt, UArmLength - udtSetting.SleeveElbowDepth, P0)
                    AddLineBP(FUarmPt, P0)
                    ' This is the same point that the mid piece's rectangle notch uses at 161.
                    Locate(OutPt2, Cap5, UArmLength - udtSetting.SleeveElbowDepth, P1)
                    AddLineBP(Cap5, P1)
                    RectangleMarking(P1)
                    dpP0.X = FWristPt.X + udtSetting.SleeveFlare / 3
                    dpP0.Y = FWristPt.Y
                    dpP1.X = OutPt2.X - udtSetting.SleeveFlare / 3
                    dpP1.Y = OutPt2.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(P1, dpP1)
                    AddLineBP(dpP0, dpP1)
                    LocateMid(P0, P1, dpP0)
                    dpP0.Y = SlvLength - 4
                    dpP1.X = dpP0.X
                    dpP1.Y = BWristPt.Y + 1
                    DrawGrainline(dpP0, dpP1)
                    dpP0.Y = SlvLength - 6
                    gsPieceName = udtStyleText.SleeveStyle & " Front Sleeve"
                    DrawText(dpP0, lyUCFront)

                ' The single arc runs through the cap top, and its notches sit gdBArmBot and
                ' gdFArmBot along the arc from each bicep end. The whole length is stored as the
                ' front cap, and the back cap is set to zero.
                Case 3 ' Strapless Sleeves
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    LocatePtArc(BUArmPt, dpP0, FUarmPt, gdBArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    LocatePtArc(FUarmPt, dpP0, BUArmPt, gdFArmBot, dpP1)
                    FilledRectangleMarking(dpP1)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
            End Select

            ' Example for units 0: front cap 9.5 against an armhole of 9.0 gives 0.5, and back
            ' 10.2 against 9.6 gives 0.6. CapDiff is then (0.5 - 0.6)/2 = -0.05, and gdCapDiff
            ' becomes 1.1. Units 1 scales the reported differences by dUnits, while CapDiff stays
            ' in drawing units. Other iUnits values leave all three values as they were.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    CapDiff = Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            Select Case udtStyle.ArmholeType
                Case 1, 2
                    gActiveCAD.SetLayer(-1, lyUSleeve) ' USleeve
                    gActiveCAD.SetColor(-1, colUSleeve)
                    ' The top notch moves off center by -CapDiff, so CapDiff -0.05 puts it at x =
                    ' 0.05. The layer then goes back to the front piece.
                    dpP0.X = -(CapDiff)
                    dpP0.Y = SlvLength
                    dpP1.X = -(CapDiff)
                    dpP1.Y = SlvLength - 0.25
                    DrawNotch(dpP0, dpP1)
                    gActiveCAD.SetLayer(-1, lyUCFront) ' UCFRONT
                    gActiveCAD.SetColor(-1, colUCFront)
                Case 3 ' Back Cap Ease
                    CapDiff = 0
                    gdCapDiff = 0
            End Select
            gdSleeveSloperYOffset = SlvLength
            ' Both bicep points lie on y = UArmLength, so this width equals BBicep + FBicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            'Add seams to pattern
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)

            ' The back layer is given an x offset of -6 and the front layer +6. The mid layer gets
            ' no offset.
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(lySleeve, dpP0)
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(lyUCFront, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This is a single piece. The cap lines come from the armhole lengths plus 0.15 and the cap
    ''' ease, and the height fraction is 0.6 - gdCapIncrement. For example, back and front lines of
    ''' 10.15 and 9.65 with ease 0.5 give Cap 6.44, BBicep ≈ 7.85 and FBicep ≈ 7.19.
    ''' </summary>
    Friend Sub FlangeSleeve()
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.6 - gdCapIncrement
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapEase
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = Elbow / 2
            BElbow = Elbow / 2
            SlvLength = Cap + udtSetting.SleeveLength
            ' This equals SleeveLength, so the frame matches the gored sleeve: the hem is on y = 0
            ' and the top is on SlvLength.
            UArmLength = SlvLength - Cap
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2 + 1
            Wrist = udtSetting.SleeveHemCir / 4
            ' Back Cap Point 1
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            ' Cap1, Cap2, Cap4 and both bicep points move 4 outward. Cap3 and Cap5 stay put, so
            ' each side gains a panel 4 wide between Cap3 and P0, and between Cap5 and P1.
            Cap1.X = Cap1.X - 4
            ' Back Cap Point 2
            PtA.X = -(BBicep - BBicep / 2) 'D4
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8) 'D3
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)
            Cap2.X = Cap2.X - 4
            ' Back Cap Point 3
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)
            ' Front Cap Point 1
            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            Cap4.X = Cap4.X + 4
            ' Front Cap Point 2
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)
            ' Back Bicep Point
            BUArmPt.X = -BBicep - 4
            BUArmPt.Y = UArmLength
            'Front Bicep Point
            FUarmPt.X = FBicep + 4
            FUarmPt.Y = UArmLength
            ' Back Wrist Point
            BWristPt.X = BUArmPt.X
            BWristPt.Y = 0
            ' Front Wrist Point
            FWristPt.X = FUarmPt.X
            FWristPt.Y = 0
            ' Draw Back Upper Arm
            gActiveCAD.SetLayer(-1, lySleeve) ' Sleeve
            gActiveCAD.SetColor(-1, colSleeve)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' P0 is Cap3 moved 4 toward the back, so the drawn line Cap1–P0 keeps the slope of the
            ' original guide.
            P0.X = Cap3.X - 4  ' BCap2
            P0.Y = Cap3.Y
            AddLineBP(Cap1, P0)
            BCap2 = LINELENGTH(Cap1, Cap3)
            Locate(Cap1, P0, gdBArmBot - BCap1, dpP0)
            FilledCircleMarking(dpP0)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3
            ' A rectangle of height BCap3 is raised above the back panel from Cap3 and P0.
            ' DrawMarkings is then given each panel edge and the hem level.
            dpP0.X = Cap3.X  ' P2  'BCap3
            dpP0.Y = Cap3.Y + BCap3
            AddLineBP(Cap3, dpP0)
            dpP1.X = P0.X
            dpP1.Y = P0.Y + BCap3
            AddLineBP(P0, dpP1)
            AddLineBP(dpP0, dpP1)
            dpP0.X = P0.X 'P0
            dpP0.Y = BWristPt.Y
            DrawMarkings(P0, dpP0)
            dpP0.X = Cap3.X  'P2
            dpP0.Y = FWristPt.Y
            DrawMarkings(Cap3, dpP0)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            P1.X = Cap5.X + 4  ' FCap2
            P1.Y = Cap5.Y
            AddLineBP(Cap4, P1)
            FCap2 = LINELENGTH(Cap4, Cap5)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            ' The front panel mirrors the back one, with a rectangle of height FCap1 raised above
            ' Cap5 and P1.
            dpP0.X = Cap5.X  ' P1
            dpP0.Y = Cap5.Y + FCap1
            AddLineBP(Cap5, dpP0)
            dpP1.X = P1.X
            dpP1.Y = P1.Y + FCap1
            AddLineBP(P1, dpP1)
            AddLineBP(dpP0, dpP1)
            dpP0.X = P1.X    'P1
            dpP0.Y = BWristPt.Y
            DrawMarkings(P1, dpP0)
            dpP0.X = Cap5.X   'P2
            dpP0.Y = FWristPt.Y
            DrawMarkings(Cap5, dpP0)
            Locate(Cap4, P1, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)
            ' Cuff style 0 draws the hemline and adds a hem allowance when seams are on. Style 7
            ' draws the hemline and then a rolled cuff. Every other value closes the hem with a
            ' plain line.
            If udtStyle.SleeveCuff = 0 Then
                ' Left Sleeve is opening
                DrawHemline(BWristPt, FWristPt)
                If udtSetting.SeamAll > 0 Then AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
            ElseIf udtStyle.SleeveCuff = 7 Then
                ' Left Sleeve is opening
                DrawHemline(BWristPt, FWristPt)
                Call StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
            Else
                AddLineBP(BWristPt, FWristPt)
            End If
            ' Both wrist points are at y = 0 and sit directly below the bicep points, so the
            ' finished wrist is Bicep + 8.
            gdFinWrist = LINELENGTH(BWristPt, FWristPt)
            ' Back Cap Ease
            gdCapDiff = 0
            ' Draw Grainline
            gdSleeveSloperYOffset = SlvLength
            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            ' CapDiff is not assigned in this routine, so the notch offset is whatever value the
            ' shared variable already holds.
            dpP0.X = -(CapDiff)
            dpP0.Y = SlvLength
            dpP1.X = -(CapDiff)
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)
            ' Write the style name
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)
            'Add seams to pattern
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
