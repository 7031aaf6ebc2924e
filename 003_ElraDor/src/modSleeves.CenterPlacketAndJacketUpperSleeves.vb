' Drafts two sleeve patterns into the active CAD drawing: a two-piece sleeve with a center
' placket, and the upper piece of a two-piece jacket sleeve. Both derive a cap height from front
' and back capline lengths and solve the bicep half-widths as right-triangle legs. They then place
' cap points by stepping along guide lines with Locate and FindInt, and draw arcs and lines
' between them. Module-level points such as dpP0, PtA and Distance serve as scratch values reused
' step after step, while shared results (Cap, Bicep, SlvLength, cap lengths) are left in module
' state. Layer and color are selected before each piece is drawn.
Partial Module modSleeves

    ''' <summary>
    ''' Front point where the upper and under sleeve meet on the cap; set in JacketUpperSleeve and
    ''' passed on to JacketUnderSleeve.
    ''' </summary>
    Dim FCapUnderInt As Point2d
    ''' <summary>
    ''' Scratch point reassigned before each use as a guide-line end, an arc's middle point or a
    ''' marker position.
    ''' </summary>
    Dim dpP0 As Point2d

    ''' <summary>
    ''' Offset handed to Locate when stepping along a guide line.
    ''' </summary>
    Dim Distance As Double
    ''' <summary>
    ''' First end of the line that FindInt intersects with PtC–PtD.
    ''' </summary>
    Dim PtA As Point2d

    ''' <summary>
    ''' Back piece goes on lySleeve and front piece on lyUSleeve; both share the center line x = 0
    ''' from the cap top down to the wrist, and each gets a placket strip off that line.
    ''' </summary>
    Friend Sub CenterPlacketSleeve()
        Dim ptMid As New Point2d, dpP2 As New Point2d, Betweendistance As Double

        Try

            ' Supplies the front and back capline lengths and the CapHeight factor used in the cap
            ' formula below.
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            'Cap is the cap height

            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            'These values below may have to be changed if the cap height is under a typical set in measuremnets

            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)

            ' Each half-bicep is the horizontal leg of a right triangle whose hypotenuse is the
            ' capline and whose vertical leg is Cap; for example, a capline of 10 with Cap 6 gives
            ' 8. If Cap exceeds a capline, Math.Sqrt returns NaN.
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)

            Bicep = BBicep + FBicep

            ' Elbow stays just under the measured bicep: a drafted 13 against a measured 12 gives
            ' 11.875, otherwise it is the drafted bicep less 0.25.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' X of the bicep midpoint relative to the cap top; BBicep 8 and FBicep 6 give -(8 - 7)
            ' = -1.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' Half-wrist is half of the smaller of hem circumference and bicep: hem 10 with bicep
            ' 14 gives 5.
            If Bicep > udtSetting.SleeveHemCir Then
                dHalfWrist = udtSetting.SleeveHemCir / 2
            Else
                dHalfWrist = Bicep / 2
            End If

            ' Back guide line runs from BBicep/8 inside the back underarm up to Bicep/8 left of
            ' the cap top; Cap1 is placed from its underarm end using BBicep/8.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            ' Locate the cap2
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength

            ' Cap2 is where the line from the half-back-bicep point at underarm to a quarter-elbow
            ' point at elbow depth crosses the back guide line, then moved by -0.25 relative to
            ' PtA.
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength

            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            ' Same back guide line taken from the cap-top end, so Cap1 and Cap3 bound the straight
            ' middle of the back cap.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength

            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' Front guide line mirrors the back one: Cap4 is placed from the underarm end using
            ' FBicep/4, and Cap5 from the cap-top end using Bicep/8.
            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength

            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ptMid.X = 0
            ptMid.Y = SlvLength

            GetWristPts(SlvLength, 0, BWristPt, FWristPt)

            ' back sleeve
            gActiveCAD.SetLayer(-1, lySleeve)
            ' The drawing calls that follow land on the currently selected layer, so the back
            ' sleeve layer and color are chosen first.
            gActiveCAD.SetColor(-1, colSleeve)

            ' Armhole type 3 draws one arc from the cap top to the back underarm and counts the
            ' whole cap, from back underarm to front underarm, as front cap length. Other types
            ' build the back cap from a lower curve, the straight Cap1–Cap3 segment and a top
            ' curve, and sum their lengths.
            Select Case udtStyle.ArmholeType
                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, BUArmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
                Case Else
                    dpP1.X = -(BBicep - 0.25)
                    dpP1.Y = SlvLength - Cap
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

                    AddLineBP(Cap1, Cap3)

                    BCap2 = LINELENGTH(Cap1, Cap3)

                    dpP1.X = -0.25
                    dpP1.Y = SlvLength

                    AddArcBP(ptMid, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(ptMid, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3
                    ' Ease mark sits 1.5 along the straight segment; the filled circle is placed
                    ' gdBArmBot - BCap1 along it, so its distance from the underarm along the cap
                    ' matches gdBArmBot (3 with a lower curve of 2 gives 1 past Cap1).
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)
            End Select
            AddLineBP(BUArmPt, BWristPt)
            ' X is forced back to 0 so the placket line drops straight down from the cap top to
            ' wrist level.
            LocateMid(BWristPt, FWristPt, dpP2)
            dpP2.X = ptMid.X
            AddLineBP(BWristPt, dpP2)

            ' Grainline
            dpP0.X = BWristPt.X + 2
            dpP0.Y = BUArmPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            ' ButtonWidth + sleeve marking
            Betweendistance = udtSetting.ButtonWidth + 0.25
            ' Back placket strip extends ButtonWidth + 0.25 right of center (0.75 for a 0.5
            ' button) and is closed into a rectangle by three lines.
            DrawMarkings(ptMid, dpP2)
            dpP0.X = ptMid.X + Betweendistance
            dpP0.Y = ptMid.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP2.Y
            AddLineBP(ptMid, dpP0)
            AddLineBP(dpP2, dpP1)
            AddLineBP(dpP0, dpP1)

            ' Circle point
            dpP0.X = 0
            ' Circle markings sit on the center line at the cap top and at wrist level, each drawn
            ' with a second point 0.25 below.
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawCircleMarking(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = dpP2.Y
            dpP1.X = 0
            dpP1.Y = dpP2.Y - 0.25
            DrawCircleMarking(dpP0, dpP1)

            ' Upper sleeve
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Front cap mirrors the back: type 3 uses one arc through a point 0.25 right of the
            ' top, and its length was already recorded in the back step.
            Select Case udtStyle.ArmholeType
                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, FUarmPt)
                Case Else
                    dpP1.X = 0.25
                    dpP1.Y = SlvLength
                    AddArcBP(ptMid, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(ptMid, dpP1, Cap5)

                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5)

                    dpP1.X = FBicep - 0.25
                    dpP1.Y = UArmLength
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    EaseCircleMarking(Cap4)
                    ' The rectangle mark is placed at gdFArmBot from the front underarm, measured
                    ' as the lower curve FCap3 and then the remainder along Cap4 toward Cap5.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
            End Select

            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(dpP2, FWristPt)

            ' Front strip is 2·ButtonWidth + 0.375 left of center (1.375 for a 0.5 button), with
            ' the buttonhole line at its middle, -0.6875.
            Betweendistance = udtSetting.ButtonWidth * 2 + 0.375
            DrawMarkings(ptMid, dpP2)
            dpP0.X = ptMid.X - Betweendistance
            dpP0.Y = ptMid.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP2.Y
            AddLineBP(ptMid, dpP0)
            AddLineBP(dpP2, dpP1)
            AddLineBP(dpP0, dpP1)

            ' Button holes for the placket
            dpP0.X = ptMid.X - Betweendistance / 2
            dpP0.Y = ptMid.Y
            dpP1.X = dpP0.X
            dpP1.Y = dpP2.Y

            DrawMarkings(dpP0, dpP1)

            ' Grainline
            dpP0.X = 1
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 1
            dpP1.Y = SlvLength - 2

            DrawGrainline(dpP0, dpP1)

            ' Circle point
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 0.25
            DrawCircleMarking(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = dpP2.Y
            dpP1.X = 0
            dpP1.Y = dpP2.Y - 0.25
            DrawCircleMarking(dpP0, dpP1)

            ' DrawText takes no text argument, so gsPieceName is set just before each call; the
            ' front label goes right of center and the back label left.
            dpP0.X = ptMid.X + 2
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, lyUSleeve)
            dpP0.X = ptMid.X - 3
            dpP0.Y = SlvLength - 3
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, lySleeve)

            ' CapDiff is passed here; JacketUpperSleeve places its top notch from CapDiff without
            ' computing it itself.
            CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

            ' Seam allowances are added per layer only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lySleeve, colSleeve, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUSleeve, colUSleeve, True)
            End If
            ' Both pieces share the center line and would overlap, so the back layer is passed to
            ' SeparatePieces with the offset point (-5, 0).
            dpP0.X = -5
            dpP0.Y = 0
            SeparatePieces(lySleeve, dpP0)
        Catch ex As Exception
            ' Any failure is reported with the method name; geometry drawn before the failure
            ' stays in the drawing.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the upper piece of a jacket sleeve, computes the points where it meets the under
    ''' sleeve, and hands them to JacketUnderSleeve. Afterwards it reselects its own layer to add
    ''' the cap notch.
    ''' </summary>
    Friend Sub JacketUpperSleeve()
        Try

            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Caplines are the armhole lengths plus 0.15 and cap ease (9 + 0.15 + 0.5 = 9.65), and
            ' CapHeight is fixed at 0.5 instead of read from GetSleeveCapline.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase

            CapHeight = 0.5

            'Cap is the cap height

            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

            'These values below may have to be changed if the cap height is under a typical set in measurements
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)
            Bicep = BBicep + FBicep

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'these values are just for now...to close the sleeve
            Wrist = (udtSetting.SleeveHemCir - 1) / 4

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Both underarm points share one Y, so this equals Bicep.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength

            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength

            ' Elbow is not assigned in this procedure, so PtB uses whatever Elbow value module
            ' state already holds.
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength

            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            ' BCap1 is the length of the undrawn arc from the back underarm to Cap1; BCapUnderInt
            ' is placed gdBArmBot minus that length along Cap1–Cap3, marking where the back under
            ' sleeve begins.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            Locate(Cap1, Cap3, gdBArmBot - BCap1, BCapUnderInt)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            ' Repeats the arc measurement into UpperBCap1 before BCap1 is overwritten with a
            ' segment length further down.
            UpperBCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            UpperBCap2 = LINELENGTH(Cap1, BCapUnderInt)

            ' Back elbow seam point sits 1 right of BCapUnderInt at elbow depth.
            BElbowUnderInt.X = BCapUnderInt.X + 1
            BElbowUnderInt.Y = ShldElbow

            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = FBicep / 2 + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            ' FCapUnderInt takes the underarm-end position that CenterPlacketSleeve gives Cap4,
            ' and here Cap4 comes from the cap-top end instead.
            Locate(dpP0, dpP1, Distance, FCapUnderInt)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            FCap3 = LENGTHOFARC(FCapUnderInt, dpP1, FUarmPt)

            FElbowUnderInt.X = FCapUnderInt.X - 0.125
            FElbowUnderInt.Y = ShldElbow
            ' Wrist starts at (-1.5, -0.375) and runs 0.6 of the hem circumference to the front
            ' (hem 10 gives x 4.5). The front wrist point is then re-placed twice at that same
            ' LegLength, first toward the back elbow point and then through LinePt with -gdRAngle.
            BWristUnderInt.X = -1.5
            BWristUnderInt.Y = -0.375
            FWristUnderInt.X = (udtSetting.SleeveHemCir * 0.6) - 1.5
            FWristUnderInt.Y = 0

            LegLength = LINELENGTH(BWristUnderInt, FWristUnderInt)
            Locate(BWristUnderInt, BElbowUnderInt, LegLength, FWristUnderInt)
            LinePt(BWristUnderInt, FWristUnderInt, LegLength, -gdRAngle, FWristUnderInt)

            ' back sleeve part
            AddLineBP(Cap3, BCapUnderInt)
            ' Only the back cap from Cap3 down to BCapUnderInt belongs to the upper sleeve; BCap1
            ' now holds that straight length and BCap2 the top arc.
            FilledCircleMarking(BCapUnderInt)
            BCap1 = LINELENGTH(Cap3, BCapUnderInt)

            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)

            BCap2 = LENGTHOFARC(dpP0, dpP1, Cap3)

            ' front sleeve
            dpP0.X = 0
            ' Front cap runs from the top arc to Cap4, then straight to FCapUnderInt; the undrawn
            ' lower curve is left to the under sleeve.
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap4)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap4)
            AddLineBP(Cap4, FCapUnderInt)

            ' mark for sleeve scan
            Locate(FCapUnderInt, Cap4, gdFArmBot - FCap3, dpP1)
            ' The mark is placed gdFArmBot - FCap3 from FCapUnderInt toward Cap4, where FCap3 is
            ' the undrawn curve to the front underarm.
            FilledRectangleMarking(dpP1)

            FCap2 = LINELENGTH(FCapUnderInt, Cap4)

            ' Overwrites the earlier front elbow point with the seam midpoint moved 0.5 left, so
            ' the front seam arc bows.
            LocateMid(FCapUnderInt, FWristUnderInt, FElbowUnderInt)
            FElbowUnderInt.X = FElbowUnderInt.X - 0.5
            AddArcBP(FCapUnderInt, FElbowUnderInt, FWristUnderInt)

            ' Hem curve passes through a point 0.25 left of the front wrist.
            MidWrist.X = FWristUnderInt.X - 0.25
            MidWrist.Y = FWristUnderInt.Y
            DrawHemlineCurve(BWristUnderInt, MidWrist, FWristUnderInt)
            RectangleMarking(FElbowUnderInt)

            ' Circle marks sit LegLength/2 - 3 from each end of the back seam arc; a 20-long arc
            ' puts them 7 from each end, 6 apart.
            LegLength = LENGTHOFARC(BCapUnderInt, BElbowUnderInt, BWristUnderInt)
            LocatePtArc(BCapUnderInt, BElbowUnderInt, BWristUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength1 = LINELENGTH(BCapUnderInt, P0)
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, LegLength / 2 - 3, P0)
            CircleMarking(P0)
            BUarmLength2 = LINELENGTH(P0, BWristUnderInt)
            ' Vent: P0 is 4 along the arc from the wrist, and P1 and P2 are 2 off the seam at
            ' right angles, giving the vent outline P0–P1–P2.
            LocatePtArc(BWristUnderInt, BElbowUnderInt, BCapUnderInt, 4, P0)
            Locate(P0, BWristUnderInt, 2, P1)
            LinePt(P0, P1, 2, -gdRAngle, P1)
            Locate(BWristUnderInt, P0, 2, P2)
            LinePt(BWristUnderInt, P2, 2, gdRAngle, P2)
            DrawHemlineSeam(P0, P1)
            DrawHemlineSeam(P1, P2)
            DrawMarkings(P0, BWristUnderInt)

            ' Draw hemline
            If udtSetting.SeamAll = 0 Then
                DrawHemline(P2, BWristUnderInt)
            End If
            If udtSetting.SeamAll > 0 Then
                Locate(P2, P1, -udtSetting.SleeveHemWidth, Ph3)
                Locate(FWristUnderInt, FElbowUnderInt, udtSetting.SeamAll, Ph4)
                Locate(FElbowUnderInt, FWristUnderInt, udtSetting.SeamAll, Ph1)
                LinePt(FWristUnderInt, Ph4, udtSetting.SeamAll, -gdRAngle, Ph4)
                LinePt(FElbowUnderInt, Ph1, udtSetting.SeamAll, gdRAngle, Ph1)
                Locate(Ph4, Ph1, -udtSetting.SleeveHemWidth, Ph0)
                Locate(FWristUnderInt, FElbowUnderInt, -udtSetting.SleeveHemWidth, Ph1)
                Locate(BWristUnderInt, BElbowUnderInt, -udtSetting.SleeveHemWidth, Ph2)
                DrawHemlineSeam(P2, Ph3)
                DrawHemlineSeam(Ph3, Ph2)
                DrawHemlineSeam(Ph1, Ph0)
                DrawHemlineSeam(Ph0, Ph4)

                dpP0.X = Ph1.X - 0.25
                dpP0.Y = Ph1.Y

                DrawHemlineSeamCurve(Ph2, dpP0, Ph1)

            End If
            ' P0 still holds the vent top, so the back seam arc stops there and the vent outline
            ' covers the rest.
            AddArcBP(BCapUnderInt, BElbowUnderInt, P0)

            ' Grainline
            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = gdShWrist - 3
            gsPieceName = "Upper Sleeve"
            DrawText(dpP0, lyUSleeve)

            ' gdSleeveSloperYOffset takes SlvLength, the height of the cap top.
            gdFCapLength = FCap1 + FCap2 + FCap3
            gdSleeveSloperYOffset = SlvLength

            If udtSetting.SeamAll > 0 Then
                AddSeams(lyUSleeve, colUSleeve, True)
            End If

            ' The under sleeve is built from these shared points; layer and color are set again
            ' afterwards so the notch lands on the upper sleeve.
            JacketUnderSleeve(Cap1,
                              FUarmPt,
                              BUArmPt,
                              FCapUnderInt,
                              BCapUnderInt,
                              FElbowUnderInt,
                              BElbowUnderInt,
                              FWristUnderInt,
                              BWristUnderInt,
                              MidWrist)
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Notch at x = CapDiff on the cap top, 0.25 long downward.
            dpP0.X = CapDiff
            dpP0.Y = SlvLength
            dpP1.X = CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

        Catch ex As Exception
            ' Failures are reported with the method name; if the failure comes before this point,
            ' JacketUnderSleeve is not reached.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
