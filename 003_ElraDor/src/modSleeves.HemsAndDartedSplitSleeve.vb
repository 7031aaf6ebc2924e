' Drafts the back and front panels of the darted split sleeve and adds the hem, placket, pleat and
' ease markings to the CAD document. All of this works through module- and program-level points,
' scalars and settings rather than parameters or return values. DartedSplitSleeve builds both
' panels from the cap lines, bicep, elbow and wrist settings and stores the cap lengths and
' cap-versus-armhole differences in globals. It also leaves the upper-arm and wrist points in
' module fields; AddSleeveHem reads BUArmPt and FUarmPt, so those must hold current values before
' it runs. The scratch points dpP0 to dpP2 and P0 to P5 are overwritten by every routine. Each
' routine reports an exception through GeneralError with its own name and returns, and anything
' already drawn stays drawn.
Partial Module modSleeves

    '------------------------------------------------------------------------------------------------------
    Friend Sub AddSleeveHem(ByVal dpFWristPt As Point2d, ByVal dpBWristPt As Point2d, ByVal dSleeveHemWidth As Double)
        '------------------------------------------------------------------------------------------------------
        'PURPOSE: To draw the sleeve hem piece and hem line on the sleeve pieces.
        '         This will only occur when the sleeve hem style is "Darted".
        '
        'VARIABLES PASSED IN: dpFWristPt, dpBWristPt, dSleeveHemWidth
        '
        'VARIABLES RETURNED: None
        '
        'CALLED BY: DrawShirtFSleeveHem, DrawShirtBSleeveHem
        '---------------------------------------------------------------------------------------------------------------
        Dim dFrontLength As Double = 0
        Dim dBackLength As Double = 0

        Try
            ' The span between the two module-level upper-arm points is compared with the span
            ' between the two wrist points passed in. The size of the difference picks one of
            ' three hem shapes below.
            dFrontLength = LINELENGTH(BUArmPt, FUarmPt)
            dBackLength = LINELENGTH(dpBWristPt, dpFWristPt)
            ' Equal spans give the plain case. Each hem edge is a vertical line set SeamAll
            ' outside its wrist point (back to the left, front to the right) and running
            ' dSleeveHemWidth downward, and a third line joins the two lower ends. Landing here
            ' needs exact equality of two Doubles; any tiny difference goes to the next branch.
            If Math.Abs(dFrontLength - dBackLength) = 0 Then
                dpP0.X = dpBWristPt.X - udtSetting.SeamAll
                dpP0.Y = dpBWristPt.Y
                dpP1.X = dpBWristPt.X - udtSetting.SeamAll
                dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dpFWristPt.X + udtSetting.SeamAll
                dpP0.Y = dpFWristPt.Y
                dpP1.X = dpFWristPt.X + udtSetting.SeamAll
                dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dpBWristPt.X - udtSetting.SeamAll
                dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
                dpP1.X = dpFWristPt.X + udtSetting.SeamAll
                dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)
            ElseIf Math.Abs(dFrontLength - dBackLength) > 0 And Math.Abs(dFrontLength - dBackLength) < 3 Then
                dpP0.X = dpBWristPt.X - udtSetting.SeamAll
                dpP0.Y = dpBWristPt.Y
                dpP1.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
                dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dpFWristPt.X + udtSetting.SeamAll
                dpP0.Y = dpFWristPt.Y
                dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
                dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
                dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
                dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
                dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
                DrawHemlineSeam(dpP0, dpP1)
            Else
                ' Larger differences follow the slanted back underarm-to-wrist line instead of
                ' verticals. P0 and P1 are placed SeamAll in from each end, stepped off with
                ' LinePt at -gdRAngle and +gdRAngle respectively, and P2 is put dSleeveHemWidth
                ' from P1 toward P0.
                Locate(BUArmPt, dpBWristPt, udtSetting.SeamAll, P0)
                Locate(dpBWristPt, BUArmPt, udtSetting.SeamAll, P1)
                LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
                LinePt(dpBWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                Locate(P1, P0, dSleeveHemWidth, P2)

                ' A reference point dSleeveHemWidth to the left of P1 at the same height lets
                ' CalcAngle measure the angle at P1 to P2. P2 is then turned by twice that angle,
                ' negated.
                dpP1.X = P1.X - dSleeveHemWidth
                dpP1.Y = P1.Y
                DartAngle = CalcAngle(P1, dpP1, P2)
                LinePt(P1, P2, dSleeveHemWidth, -(DartAngle * 2), P2)

                ' The front side repeats the same construction on the front underarm-to-wrist
                ' line, with the gdRAngle signs swapped and the horizontal reference to the right
                ' of P4.
                Locate(FUarmPt, dpFWristPt, udtSetting.SeamAll, P3)
                Locate(dpFWristPt, FUarmPt, udtSetting.SeamAll, P4)
                LinePt(FUarmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
                LinePt(dpFWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
                Locate(P4, P3, dSleeveHemWidth, P5)

                dpP1.X = P4.X + dSleeveHemWidth
                dpP1.Y = P4.Y
                DartAngle = CalcAngle(P4, dpP1, P5)
                LinePt(P4, P5, dSleeveHemWidth, -(DartAngle * 2), P5)

                ' P5 and P2 are placed again at dSleeveHemWidth from P4 and P1 along their turned
                ' directions, so both edges are one hem width long. The line P2 to P5 closes the
                ' hem.
                Locate(P4, P5, dSleeveHemWidth, P5)
                DrawHemlineSeam(P4, P5)
                Locate(P1, P2, dSleeveHemWidth, P2)
                DrawHemlineSeam(P1, P2)
                DrawHemlineSeam(P2, P5)
            End If

        Catch ex As Exception
            ' The error is reported under this method's name and not rethrown.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    '----------------------------------------------------------------------
    Friend Sub DrawShirtSleeveHem()
        '----------------------------------------------------------------------
        'PURPOSE: Draw the sleeve hem marking.
        '
        'VARIABLES PASSED IN: None
        '
        'VARIABLES RETURNED: None
        '
        'CALLED BY: Main
        '--------------------------------------------------------------------------------------
        Dim Pt1 As New Point2d, Pt3 As New Point2d
        Dim Pt2 As New Point2d, Pt4 As New Point2d
        Dim dWristLength As Double = 0
        Dim dWristHt As Double = 0

        Try
            ' Every hem shape fills the same marker layout, measured from the back wrist toward
            ' the front: Pt1 is the main position, Pt2 sits 0.5 before it, Pt3 1 after it and Pt4
            ' 1.5 after it. The placket block below reads only these points.
            Select Case udtStyleText.SleeveHemShape
                Case "Straight"
                    dWristLength = LINELENGTH(FWristPt, BWristPt)
                    'Locate sleeve hem marking.
                    Locate(BWristPt, FWristPt, dWristLength / 4, Pt1)
                    ' Straight hem: distances run along the straight wrist line, and Pt1 is a
                    ' quarter of the span in. Example: a 12 span puts Pt1 at 3 and Pt2 at 2.5,
                    ' with Pt3 and Pt4 at 1 and 1.5 past Pt1.
                    Locate(BWristPt, FWristPt, dWristLength / 4 - 0.5, Pt2)
                    Locate(Pt1, FWristPt, 1, Pt3)
                    Locate(Pt1, FWristPt, 1.5, Pt4)

                Case "Gathered"
                    ' Gathered hem: the wrist becomes an arc bowed 0.5 below the midpoint of the
                    ' two wrist points, and the quarter-length layout is measured along that arc.
                    LocateMid(BWristPt, FWristPt, P0)
                    P0.Y = P0.Y - 0.5
                    dWristLength = LENGTHOFARC(FWristPt, P0, BWristPt)
                    LocatePtArc(BWristPt, P0, FWristPt, dWristLength / 4, Pt1)
                    LocatePtArc(BWristPt, P0, FWristPt, dWristLength / 4 - 0.5, Pt2)
                    LocatePtArc(Pt1, P0, FWristPt, 1, Pt3)
                    LocatePtArc(Pt1, P0, FWristPt, 1.5, Pt4)

                Case Else
                    ' Any other shape, Pleated included, draws two shallow arcs that meet at (0,
                    ' front wrist Y). The front arc passes through (2, Y + 0.25) and the back arc
                    ' through (-2, Y - 0.25); both use the front wrist Y.
                    dpP1.X = 2
                    dpP1.Y = FWristPt.Y + 0.25
                    dpP2.X = 0
                    dpP2.Y = FWristPt.Y
                    AddArcBP(FWristPt, dpP1, dpP2)
                    dWristLength = LENGTHOFARC(FWristPt, dpP1, dpP2)
                    dpP1.X = -2
                    dpP1.Y = FWristPt.Y - 0.25
                    dpP2.X = 0
                    dpP2.Y = FWristPt.Y
                    AddArcBP(BWristPt, dpP1, dpP2)
                    dWristHt = LENGTHOFARC(BWristPt, dpP1, dpP2)
                    ' dpP1 and dpP2 still hold the back arc's points here, so the markers are
                    ' measured along the back arc from the back wrist. They use fixed distances of
                    ' 2, 1.5, 3 and 3.5 rather than a quarter of the wrist length.
                    dpP0.X = BWristPt.X
                    dpP0.Y = BWristPt.Y
                    LocatePtArc(dpP0, dpP1, dpP2, 2, Pt1)
                    LocatePtArc(dpP0, dpP1, dpP2, 3, Pt3)
                    LocatePtArc(dpP0, dpP1, dpP2, 1.5, Pt2)
                    LocatePtArc(dpP0, dpP1, dpP2, 3.5, Pt4)
            End Select

            'Draw placket slash and dart markings and add text.
            Select Case udtStyleText.SleevePlacket
                ' Tailored placket: a vertical slash line at Pt1.X runs from -SeamAll up to Y 4.5
                ' and is labelled at Y 2.5, turned by gdRAngle. These Y values are absolute, not
                ' offsets from Pt1.
                Case "Tailored"
                    Dim dpTextHt As Double = 4.5
                    dpP0.X = Pt1.X
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = Pt1.X
                    dpP1.Y = dpTextHt

                    DrawDartLeg(dpP0, dpP1)
                    dpP0.X = Pt1.X
                    dpP0.Y = 2.5

                    gsPieceName = "Slash Line"
                    DrawTextToAngle(dpP0, gdRAngle)

                ' Bias Bound: two legs start 0.125 either side of Pt1.X at -SeamAll and meet at
                ' (Pt1.X, 3). The filled circle goes at dpP0, which at that moment is the left
                ' leg's start, and then a centre leg is drawn.
                Case "Bias Bound"
                    dpP0.X = Pt1.X + 0.125
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = Pt1.X
                    dpP1.Y = 3
                    DrawDartLeg(dpP0, dpP1)
                    dpP0.X = Pt1.X - 0.125
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = Pt1.X
                    dpP1.Y = 3
                    DrawDartLeg(dpP0, dpP1)

                    FilledEaseCircleMarking(dpP0)
                    dpP0.X = Pt1.X
                    dpP0.Y = -udtSetting.SeamAll
                    dpP1.X = Pt1.X
                    dpP1.Y = 3
                    DrawDartLeg(dpP0, dpP1)
                Case Else
                    ' Nothing is drawn when SleeveCuff is zero or negative, and the listed cuff
                    ' codes also skip the marks. Code 2 draws the Bias Bound V measured from Pt1's
                    ' own Y. Every other positive code places ease markers at Pt1 to Pt4.
                    If udtStyle.SleeveCuff > 0 Then
                        Select Case udtStyle.SleeveCuff
                            Case 3, 5 To 11, 15, 16, 18, 20 To 24
                                'Do not draw the dart marks.
                            Case 2
                                dpP0.X = Pt1.X + 0.125
                                dpP0.Y = Pt1.Y
                                dpP1.X = Pt1.X
                                dpP1.Y = Pt1.Y + 3
                                DrawDartLeg(dpP0, dpP1)

                                dpP0.X = Pt1.X - 0.125
                                dpP0.Y = Pt1.Y
                                dpP1.X = Pt1.X
                                dpP1.Y = Pt1.Y + 3
                                DrawDartLeg(dpP0, dpP1)

                                FilledEaseCircleMarking(dpP0)
                                dpP1.X = Pt1.X
                                dpP1.Y = Pt1.Y + 3
                                DrawDartLeg(Pt1, dpP1)
                            Case Else
                                FilledEaseCircleMarking(Pt1)
                                EaseCircleMarking(Pt3)
                                EaseRectangleMarking(Pt2)
                                EaseRectangleMarking(Pt4)
                        End Select
                    End If
            End Select

            ' Pleated hems also pass through the Case Else arcs above. On each side, two points
            ' are found along an arc starting at the centre point (0, front wrist Y), one
            ' SleevePleatWidth beyond the other, and a mark 1 unit tall is drawn upward from each.
            If udtStyleText.SleeveHemShape = "Pleated" Then
                dpP1.X = 2
                dpP1.Y = FWristPt.Y + 0.25
                dpP2.X = 0
                dpP2.Y = FWristPt.Y
                LocatePtArc(dpP2, dpP1, FWristPt, 1, P0)
                ' Front marks sit 1 and SleevePleatWidth + 1 from the centre, so a 1.5 pleat width
                ' gives 1 and 2.5.
                LocatePtArc(dpP2, dpP1, FWristPt, udtSetting.SleevePleatWidth + 1, P1)
                dpP0.X = P0.X
                dpP0.Y = P0.Y + 1
                DrawMarkings(P0, dpP0)
                dpP0.X = P1.X
                dpP0.Y = P1.Y + 1
                DrawMarkings(P1, dpP0)

                ' Back marks use an arc ending at (BWristPt.X, front wrist Y) and start 0.25 from
                ' the centre, so a 1.5 pleat width gives 0.25 and 1.75.
                dpP0.X = 0
                dpP0.Y = FWristPt.Y
                dpP1.X = -2
                dpP1.Y = FWristPt.Y - 0.25
                dpP2.X = BWristPt.X
                dpP2.Y = FWristPt.Y
                LocatePtArc(dpP0, dpP1, dpP2, 0.25, P0)
                LocatePtArc(dpP0, dpP1, dpP2, udtSetting.SleevePleatWidth + 0.25, P1)
                dpP0.X = P0.X
                dpP0.Y = P0.Y + 1
                DrawMarkings(P0, dpP0)
                dpP0.X = P1.X
                dpP0.Y = P1.Y + 1
                DrawMarkings(P1, dpP0)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub


    '********************************************************************************************************
    'PIECE LAYOUTS
    '********************************************************************************************************
    '-----------------------------------------------------------------------
    Friend Sub DartedSplitSleeve()
        '-----------------------------------------------------------------------
        'PURPOSE: To draw the darted split sleeve back/front
        '
        'VARIABLES PASSED IN: None
        '
        'VARIABLES RETURNED: None
        '
        'CALLED BY: Main
        '-----------------------------------------------------------------------------
        Try
            gbShirtSleeve = False

            'BACK CAP HEIGHT * SHOULDER DIFFERENCE
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ''CAP
            Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight

            '---------------------------------------------------------
            'CALCULATE BICEP
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            ' Each half-bicep is the horizontal leg of a right triangle whose hypotenuse is the
            ' cap line and whose height is Cap. Example: BCapline 10 and Cap 6 give BBicep 8. If
            ' Cap exceeds a cap line, Math.Sqrt returns NaN instead of throwing, and that NaN
            ' spreads into every point built from the bicep.
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            '---------------------------------------------------------
            'CALCULATE ELBOW
            If Bicep > udtMeas.Bicep Then
                ' Elbow feeds only the PtB guide below. It is 0.125 under the measured bicep when
                ' the drafted bicep is larger, and otherwise 0.25 under the drafted bicep.
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            '----------------------------------------------------------------------------------------
            'CALCULATE UPPER ARM LENGTH
            SlvLength = Cap + udtSetting.SleeveLength
            ' The underarm sits at Y = SleeveLength and the wrist lies SleeveLength below it, so
            ' the wrist line is at Y = 0 and the cap top is at SlvLength.
            UArmLength = udtSetting.SleeveLength

            '----------------------------------------------------------------------------------------
            'CALCULATE CENTER BICEP DISTANCE
            CenterBicep = -(BBicep - (Bicep / 2))
            ' CenterBicep works out to (FBicep - BBicep) / 2. ShldElbow is the elbow line's Y,
            ' SleeveElbowDepth below the underarm.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            '----------------------------------------------------------------------------------------
            'LOCATE AND PLACE CAP MARKINGS
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            ' Cap1 lies BBicep / 8 along the back guide, from the point 7/8 of BBicep out toward
            ' (-Bicep / 8, cap top). Cap2 is where the line from the back-bicep midpoint to
            ' (-Elbow / 4, elbow Y) crosses that same guide.
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)

            ' Later drawing uses Cap2 plus 0.23 in X as the split point where both panels meet the
            ' cap.
            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' The front guide runs from 3/4 of FBicep at underarm height to (Bicep / 8, cap top).
            ' Cap4 is FBicep / 4 up from the lower end, and Cap5 is Bicep / 8 down from the top.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            '----------------------------------------------------------------------------------------
            'DETERMINE PNTS ON LINES FOR DRAWING
            Wrist = udtSetting.SleeveHemCir / 2
            ' The wrist points start at half the hem circumference either side of X = 0; BWristPt
            ' is moved again before the back seam is drawn.
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            '----------------------------------------------------------------------------------------
            'DRAW BACK SLEEVE CAP
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' The back outline goes on lySleeve as an arc from the underarm to Cap1, bowed 0.25
            ' inward, followed by a line to the shifted Cap2. ArmholeType 3 suppresses this ease
            ' mark and the ease and underarm marks further down.
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)
            If udtStyle.ArmholeType <> 3 Then
                Locate(Cap1, Cap3, 1.5, dpEasePt)     'to draw ease circle
                EaseCircleMarking(dpEasePt)
            End If

            '----------------------------------------------------------------------------------------
            'DRAW BACK SLEEVE ELBOW AND WRIST
            BWristPt.X = BElbowPt.X - 0.5
            ' The back wrist is set 0.5 beyond the back elbow, so one arc runs through underarm,
            ' elbow and wrist. Example: BElbow 6 gives BWristPt.X = -6.5.
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            AddArcBP(BUArmPt, BElbowPt, BWristPt)

            '----------------------------------------------------------------------------------------
            'CONNECT PNTS TO FINISHED HEM CIRCUMFERENCE
            LegLength = LINELENGTH(BWristPt, FWristPt)
            ' LegLength is the full wrist span after that move, and P0 sits a fifth of it in from
            ' the back wrist. Example: -6.5 and 5 give a span of 11.5 and P0.X = -4.2.
            P0.X = BWristPt.X + LegLength / 5
            P0.Y = BWristPt.Y
            AddLineBP(BWristPt, P0)
            ' P1 is the front panel's wrist end, placed SleeveHemCir minus a fifth of the span to
            ' the left of the front wrist. With a circumference of 10 that gives 5 - 7.7 = -2.7.
            P1.X = FWristPt.X - (udtSetting.SleeveHemCir - LegLength / 5)
            P1.Y = FWristPt.Y

            '----------------------------------------------------------------------------------------
            'CONNECT BACK SLEEVE TO SHOULDER
            LocateMid(P0, P1, P2)
            ' The back split seam runs from P0 to the P0-P1 midpoint raised to elbow height, then
            ' on to the shifted Cap2.
            P2.Y = BElbowPt.Y
            AddLineBP(P0, P2)
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddLineBP(P2, dpP1)

            '----------------------------------------------------------------------------------------
            'ADD GRAINLINE TO BACK SLEEVE
            dpP2.X = BWristPt.X + 1.5
            dpP2.Y = BElbowPt.Y + 1
            dpP1.X = BWristPt.X + 1.5
            dpP1.Y = UArmLength - 1
            DrawGrainline(dpP2, dpP1)

            '-----------------------------------------------------------------------------------------
            'DRAW FRONT SLEEVE
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            '----------------------------------------------------------------------------------------
            'DRAW FRONT ELBOW AND WRIST
            AddArcBP(FUarmPt, FElbowPt, FWristPt)
            AddLineBP(FWristPt, P1)
            gdFinWrist = udtSetting.SleeveHemCir
            ' The front split seam gets its own elbow point, offset from P0 by half of (hem
            ' circumference - span). With the numbers above, (10 - 11.5) / 2 = -0.75, so P2.X =
            ' -3.45. The two panels meet at the shifted Cap2 but have separate elbow points.
            P2.X = P0.X - ((udtSetting.SleeveHemCir - LegLength) / 2)
            P2.Y = BElbowPt.Y
            AddLineBP(P1, P2)
            dpP1.X = Cap2.X + 0.23
            dpP1.Y = Cap2.Y
            AddLineBP(P2, dpP1)

            '----------------------------------------------------------------------------------------
            'CONNECT FRONT SLEEVE TO SHOULDER
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)
            ' LegLength is reused here for the length from the shifted Cap2 to Cap3.
            LegLength = LINELENGTH(dpP0, Cap3)

            '----------------------------------------------------------------------------------------
            'CALCULATE AND SAVE BACK CAP LENGTH
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            ' The back cap total adds the top arc to Cap3 and that leg to BCap1 and BCap2; these
            ' two segments are drawn while lyUSleeve is active.
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
            gdBCapLength = BCap1 + BCap2 + BCap3

            '----------------------------------------------------------------------------------------
            'DRAW FRONT CAP
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            ' The front cap total is the top arc to Cap5, plus the Cap4-Cap5 line, plus the arc
            ' from Cap4 to the front underarm.
            gdFCapLength = FCap1 + FCap2 + FCap3

            '-------------------------------------------------------------------------------------------------
            'DRAW SLEEVE CAP EASE MARKINGS
            If udtStyle.ArmholeType <> 3 Then
                'Add ease circle.
                EaseCircleMarking(Cap4)

                'Add ease rectangle.
                Locate(Cap4, Cap5, (gdFArmBot - FCap3), dpP1)
                ' The rectangle sits gdFArmBot minus the lower front arc along Cap4 to Cap5, so
                ' the arc already covered is not counted twice.
                FilledRectangleMarking(dpP1)
            End If

            '-------------------------------------------------------------------------------------------------
            'DRAW UNDERARM MARK
            If udtStyle.ArmholeType <> 3 Then
                dpP0.X = Cap2.X + 0.23
                dpP0.Y = Cap2.Y
                ' The back underarm mark is placed the same way: gdBArmBot less the lower back
                ' arc, measured from Cap1 toward the shifted Cap2.
                Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
                FilledCircleMarking(P0)
            End If

            Select Case udtGlobal.iUnits
                Case eUnitType.Imperial
                    ' Imperial: each cap's excess over its armhole is rounded to 2 places. CapDiff
                    ' is half of (front excess - back excess), and gdCapDiff ends as the combined
                    ' excess. Example: excesses of 0.5 and 0.3 give CapDiff 0.1 and gdCapDiff 0.8.
                    ' Any other unit type leaves all three values unchanged.
                    gdCapDiff = (System.Math.Round(gdFCapLength - gdFArmLength, 2))
                    gdBCapDiff = (System.Math.Round(gdBCapLength - gdBArmLength, 2))
                    CapDiff = (System.Math.Round((gdCapDiff - gdBCapDiff) / 2, 3))
                    gdCapDiff += gdBCapDiff
                Case eUnitType.Metric
                    ' Metric: the excesses are scaled by dUnits before they are summed and
                    ' rounded, while CapDiff is still taken from the unscaled lengths.
                    gdCapDiff = (((gdFCapLength - gdFArmLength) * (udtGlobal.dUnits)))
                    gdBCapDiff = (((gdBCapLength - gdBArmLength) * (udtGlobal.dUnits)))
                    CapDiff = (System.Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3))
                    gdCapDiff = System.Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            '-------------------------------------------------------------------------------------------------
            'DRAW GRAINLINE
            dpP0.X = -CapDiff
            ' The grainline and the cap notch both sit at X = -CapDiff; a CapDiff of 0.1 places
            ' them at X = -0.1.
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            'DRAW NOTCH TO DENOTE THE EASING TO BE DONE ON THE FRONT SLEEVE
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            '----------------------------------------------------------------------------------------
            'ADD TEXT FOR FRONT AND BACK SLEEVE
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve Front"
            DrawText(dpP0, lyUSleeve)

            dpP0.X = Cap1.X
            dpP0.Y = Cap2.Y - 5
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve Back"
            DrawText(dpP0, lySleeve)

            ' Seam allowances are added to each layer only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(lySleeve, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub


End Module
