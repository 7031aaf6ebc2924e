' Drafts sleeve pattern pieces onto CAD layers: a three-piece ruched sleeve, an armhole binding
' strip, a gathered rectangular chemise sleeve, a puffed-cap sleeve whose cap is spread by
' rotation, and an underarm gusset. The routines share module-level points and scratch values
' (dpP0, dpP1, P0, Cap1 to Cap5, the bicep and cap sizes), so each one assigns them before use.
' Sizes come from armhole lengths such as gdFArmLength, gdBArmLength, gdFArmBot and gdBArmBot,
' which must already be set. Results such as gdCapDiff, gdSleeveSloperYOffset and gdBicepWidth are
' written back to globals. Most routines set a layer and colour, draw outlines and markings, then
' add seams when SeamAll is above zero.
Option Strict Off
Option Explicit On

Imports ElraDor.modGlobals
Imports ElraDor.modLayerConstants
Imports ElraDor.modStructures

Partial Module modSleeves

    ''' <summary>
    ''' Drafts back, mid and front sleeve pieces on lySleeve, lyUSleeve and lyUCFront. It then
    ''' compares the cap lengths with the armhole to place the shoulder notch, and shifts the back
    ''' and front pieces 6 units to either side.
    ''' </summary>
    Friend Sub RuchedSleeve()
        Dim BWristPt2 As Point2d = Nothing
        Dim FWristPt2 As Point2d = Nothing
        Try
            gbShirtSleeve = False
            ' GetSleeveCapline can permanently change udtStyle.ArmholeType from curved to scye
            ' before the boatneck test further down reads it.
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' The cap height is the average capline times the height fraction, plus the
            ' SleeveCapHeight setting. For example, caplines of 9 and 10 with a fraction of 0.5
            ' give 4.75 plus the setting.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each half bicep is the base of a right triangle with the capline as hypotenuse and
            ' Cap as height. For example, a capline of 10 and Cap of 6 give Sqrt(100 - 36) = 8. If
            ' Cap exceeds a capline, Sqrt returns NaN.
            BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            ' Elbow is only used to place PtB. It is 0.125 under the measured bicep when the
            ' drafted bicep is wider, otherwise 0.25 under the drafted bicep.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' X runs from -BBicep at the back underarm to +FBicep at the front. CenterBicep is the
            ' bicep midpoint: BBicep 7 and FBicep 6 give Bicep 13 and CenterBicep = -(7 - 6.5) =
            ' -0.5. The wrist is centred on this point.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = udtSetting.SleeveHemCir / 2

            ' Y places the cap top at SlvLength and the underarm line at UArmLength, so the wrist
            ' ends up at y = 0. Cap1 lies BBicep/8 along the back cap guide, running from 7/8 of
            ' the back half bicep up to Bicep/8 left of centre at the cap top.
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8

            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - BBicep / 2)

            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -0.25, Cap2)
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            ' Cap3 uses the same back guide as Cap1 but is measured from the cap-top end, so the
            ' two points split that guide. Cap4 and Cap5 do the same on the front guide.
            Locate(dpP0, dpP1, Distance, Cap3)
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4

            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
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

            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' The inner wrist points sit a third of the hem circumference in from each wrist end.
            ' Because the wrist line spans the whole hem, a hem of 12 leaves each side piece 4
            ' wide and the mid piece 4 wide.
            Locate(BWristPt, FWristPt, udtSetting.SleeveHemCir / 3, BWristPt2)
            Locate(FWristPt, BWristPt, udtSetting.SleeveHemCir / 3, FWristPt2)

            'Sleeve Markings
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' A point 0.25 inside the underarm is the arc's second point, so the back cap curve
            ' runs from the underarm to Cap1. BCap1 stores its length for the cap total.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y

            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            ' The ease circle sits 1.5 along Cap1–Cap3. The filled circle marks where the cap
            ' length from the underarm equals gdBArmBot; since the arc already uses BCap1 of that,
            ' only the remainder is measured along the line. For example, gdBArmBot 3 and BCap1
            ' 1.2 put it 1.8 from Cap1.
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(Cap3, BWristPt2)
            AddLineBP(BWristPt, BWristPt2)

            ' The back grainline is vertical through the marking's x, from 4 below the cap top to
            ' 1 above the wrist.
            dpP0.X = P0.X
            dpP0.Y = SlvLength - 4
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = dpP0.X - 2
            dpP0.Y = SlvLength - 6
            gsPieceName = udtStyleText.SleeveStyle + " Back Sleeve"
            DrawText(dpP0, lySleeve)


            'Armhole Markings
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' The mid piece's top is two short arcs from the cap centre out to Cap3 and Cap5. The
            ' first arc closes the back cap length as BCap1 + BCap2 + BCap3, and the second
            ' supplies FCap1.
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
            gdBCapLength = BCap1 + BCap2 + BCap3
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0.25
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            P0.X = BWristPt2.X
            P0.Y = BWristPt2.Y - SlvLength
            P1.X = FWristPt2.X
            P1.Y = FWristPt2.Y - SlvLength
            AddLineBP(Cap3, P0)
            AddLineBP(Cap5, P1)
            AddLineBP(P0, P1)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Mid Sleeve"
            DrawText(dpP0, lyUSleeve)

            'Curved Armhole
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The front cap length is the mid arc (FCap1), the Cap4–Cap5 line (FCap2) and the arc
            ' from Cap4 to the underarm (FCap3).
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            EaseCircleMarking(Cap4)

            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y

            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            ' dpP1 is reused here to hold the filled rectangle point, placed gdFArmBot - FCap3
            ' from Cap4 as on the back. The front grainline then takes its x from this point.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            AddLineBP(FUarmPt, FWristPt)
            AddLineBP(Cap5, FWristPt2)
            AddLineBP(FWristPt, FWristPt2)

            dpP0.X = dpP1.X
            dpP0.Y = SlvLength - 4
            dpP1.X = dpP0.X
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.Y = SlvLength - 6
            gsPieceName = udtStyleText.SleeveStyle + " Front Sleeve"
            DrawText(dpP0, lyUCFront)

            ' CapDiff is half the difference between the front and back cap excess over the
            ' armhole, and gdCapDiff becomes their sum. For example, front 0.6 and back 0.4 give
            ' CapDiff 0.1 and gdCapDiff 1.0. Printer units scale gdCapDiff by dUnits, but CapDiff
            ' is left unscaled.
            Select Case udtGlobal.iUnits
                Case UnitsEnum.enmScreenUnits
                    gdCapDiff = System.Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = System.Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = System.Math.Round(((gdCapDiff - gdBCapDiff) / 2), 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case UnitsEnum.enmPrinterUnits
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    CapDiff = System.Math.Round((((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2), 3)
                    gdCapDiff = System.Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            ' A boatneck armhole puts the notch at the cap centre and reports no excess.
            If udtStyle.ArmholeType = ArmholeTypeEnum.enmBoatneck Then
                CapDiff = 0
                gdCapDiff = 0
            End If

            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' The notch moves to negative x (the back side) when the front excess is larger, and
            ' to positive x when the back excess is larger.
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25
            DrawNotch(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            ' These values are published for later drafting. Seams are added on all three layers
            ' before SeparatePieces moves the back piece left and the front piece right.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)
            dpP0.X = -6
            dpP0.Y = 0
            SeparatePieces(lySleeve, dpP0)
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(lyUCFront, dpP0)
        Catch ex As Exception
            Dim procName As String
            procName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a strip 1 wide and as long as the whole armhole (front plus back), with markings along
    ''' its centre line. For example, armholes of 9 and 9.5 give an 18.5 × 1 strip. Unlike the
    ''' sleeves, seams are added with False as the third argument.
    ''' </summary>
    Friend Sub ArmholeBinding()
        Dim Line1 As Double = Nothing
        Dim LineWidth As Double = Nothing
        Try
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            Line1 = gdFArmLength + gdBArmLength
            LineWidth = 1

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = LineWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = LineWidth
            dpP1.X = Line1
            dpP1.Y = LineWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = Line1
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            dpP0.X = Line1
            dpP0.Y = 0
            dpP1.X = Line1
            dpP1.Y = LineWidth
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = LineWidth / 2
            dpP1.X = Line1
            dpP1.Y = LineWidth / 2
            DrawMarkings(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, False)
            ' The label is set just past the back armhole length along the strip.
            dpP0.X = gdBArmLength + 1
            dpP0.Y = LineWidth / 3
            gsPieceName = "Armhole Binding"
            DrawText(dpP0, lyUSleeve)
        Catch ex As Exception
            Dim procName As String
            procName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a rectangle as wide as the measured bicep times the gather factor and as tall as
    ''' SleeveLength. For example, a bicep of 12 with a factor of 1.5 gives 18 wide. There is no Try
    ''' block here, so exceptions reach the caller.
    ''' </summary>
    Friend Sub ChemiseSleeve()
        gActiveCAD.SetLayer(-1, lySleeve)
        gActiveCAD.SetColor(-1, colSleeve)
        P0.X = 0
        P0.Y = 0
        P1.X = udtMeas.Bicep * udtSetting.SleeveGathers
        P1.Y = 0
        P2.X = 0
        P2.Y = udtSetting.SleeveLength
        P3.X = P1.X
        P3.Y = P2.Y
        ' P4 is centred 2 below the y = 0 edge, so that edge becomes a curve dipping 2 at its
        ' middle instead of a straight line.
        P4.X = P1.X / 2
        P4.Y = -2

        ' Each half of the curve is two arcs meeting at P5, the midpoint of the chord to P4. A
        ' point 0.25 in from the end or centre serves as each arc's second point.
        LocateMid(P0, P4, P5)
        dpP0.X = P4.X - 0.25
        dpP0.Y = P4.Y
        AddArcBP(P5, dpP0, P4)
        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        AddArcBP(P5, dpP0, P0)
        LocateMid(P1, P4, P5)
        dpP0.X = P4.X + 0.25
        dpP0.Y = P4.Y
        AddArcBP(P4, dpP0, P5)
        dpP0.X = P1.X - 0.25
        dpP0.Y = P1.Y
        AddArcBP(P5, dpP0, P1)
        AddLineBP(P0, P2)
        AddLineBP(P2, P3)
        AddLineBP(P1, P3)
        dpP0.X = P0.X
        dpP0.Y = P2.Y / 2
        dpP1.X = P1.X
        dpP1.Y = dpP0.Y
        DrawMarkings(dpP0, dpP1)
        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y
        RectangleMarking(dpP0)
        dpP0.X = P1.X / 2
        dpP0.Y = P2.Y - 3
        gsPieceName = "Sleeve"
        DrawText(dpP0, lySleeve)

        ' The overarm length reported is the full SleeveLength.
        gdSleeveOverarmLength = P2.Y

        If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
    End Sub

    ''' <summary>
    ''' Builds the same cap guide points as RuchedSleeve but from raw armhole lengths without ease,
    ''' and adds ShoulderHeight to SlvLength. Back points are then rotated about Pivot1 and front
    ''' points about Pivot2 to spread the cap for gathers.
    ''' </summary>
    Friend Sub PuffedCapSleeve()
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength
            BCapline = gdBArmLength
            ' A fixed 0.7 fraction is used instead of GetSleeveCapline. For example, armholes of 9
            ' and 10 give Cap = 9.5 × (0.7 - gdCapIncrement).
            CapHeight = 0.7 - gdCapIncrement
            Cap = ((BCapline + FCapline) / 2) * CapHeight
            BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
            FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8

            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)

            Locate(Cap2, PtA, -0.25, Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Locate(dpP0, dpP1, Distance, Cap3)
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4

            Locate(dpP0, dpP1, Distance, Cap4)
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8

            Locate(dpP0, dpP1, Distance, Cap5)
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            ' Wrist is half the hem circumference, as in RuchedSleeve.
            Wrist = udtSetting.SleeveHemCir / 2
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' Gathers scales the top armhole lengths by the gather factor, and GAmount is a
            ' quarter of the added fullness. For example, tops of 4 + 4 with a factor of 1.5 give
            ' 12 and GAmount (12 - 8) / 4 = 1.
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4
            ' Each wrist point is re-placed at distance 1 along its side line from the underarm
            ' point, then moved 0.125 toward the centre.
            Locate(FUarmPt, FWristPt, 1, FWristPt)
            Locate(BUArmPt, BWristPt, 1, BWristPt)
            FWristPt.X = FWristPt.X - 0.125
            BWristPt.X = BWristPt.X + 0.125
            ' MidHem comes from the back wrist point, is lowered 0.1, and later serves as the
            ' middle point of the hem arc.
            LinePt(BWristPt, BUArmPt, 0.5, -gdRAngle, MidHem)
            MidHem.Y = MidHem.Y - 0.1
            ' The pivots lie on y = 0 directly below Cap2 and Cap4.
            Pivot1.X = Cap2.X
            Pivot1.Y = 0
            Pivot2.X = Cap4.X
            Pivot2.Y = 0

            ' DartAngle comes from INCHtoRAD with Pivot1, Cap2 and GAmount. Every rotation below
            ' uses 1.5 times this angle: positive about Pivot1 and negative about Pivot2.
            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' Each rotation first measures the point's distance from the pivot, then passes that
            ' distance and the angle to LinePt, writing the result back into the same point.
            LegLength = LINELENGTH(Pivot1, BUArmPt)
            LinePt(Pivot1, BUArmPt, LegLength, DartAngle * 1.5, BUArmPt)
            LegLength = LINELENGTH(Pivot1, Cap1)
            LinePt(Pivot1, Cap1, LegLength, DartAngle * 1.5, Cap1)
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y + 0.1
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(Pivot1, Cap2)
            LinePt(Pivot1, Cap2, LegLength, DartAngle * 1.5, Cap2)
            LegLength = LINELENGTH(Pivot1, Cap3)
            LinePt(Pivot1, Cap3, LegLength, DartAngle * 1.5, Cap3)
            AddLineBP(Cap1, Cap3)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ' The cap-centre arcs and notch sit at SlvLength + 2, raising the cap top 2 above its
            ' unspread height.
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = -0.25
            dpP1.Y = SlvLength + 2
            AddArcBP(dpP0, dpP1, Cap3)

            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 2
            LegLength = LINELENGTH(Pivot2, Cap5)
            LinePt(Pivot2, Cap5, LegLength, -(DartAngle * 1.5), Cap5)
            AddArcBP(dpP0, dpP1, Cap5)
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -(DartAngle * 1.5), Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            LegLength = LINELENGTH(Pivot2, FUarmPt)
            LinePt(Pivot2, FUarmPt, LegLength, -(DartAngle * 1.5), FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y + 0.1
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap4)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -(DartAngle * 1.5), FWristPt)
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)
            ' After rotating in opposite directions, the front wrist is levelled to the back wrist
            ' so the hem arc's end points share one y.
            FWristPt.Y = BWristPt.Y

            AddLineBP(BUArmPt, BWristPt)
            AddLineBP(FUarmPt, FWristPt)
            AddArcBP(BWristPt, MidHem, FWristPt)

            dpP0.X = 0
            dpP0.Y = SlvLength - 2
            dpP1.X = 0
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = 0
            dpP1.Y = SlvLength + 2 - 0.25
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle + " Sleeve"
            DrawText(dpP0, lySleeve)

            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            ' This sleeve reports no cap excess.
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
        Catch ex As Exception
            Dim procName As String
            procName = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every branch adds SleeveCapEase to both armhole lengths; only the height fraction differs.
    ''' Curved and unlisted types use 0.5, scye 0.4 and boatneck 0.3, each minus gdCapIncrement.
    ''' </summary>
    Friend Sub GetSleeveCapline(ByRef FCapline As Double, ByRef BCapline As Double, ByRef CapHeight As Double)
        ' A curved armhole with a shoulder length over 0.375 is rewritten to scye in udtStyle
        ' itself, so later code also sees scye.
        If udtSetting.ShoulderLength > 0.375 And udtStyle.ArmholeType = ArmholeTypeEnum.enmCurved Then
            udtStyle.ArmholeType = ArmholeTypeEnum.enmScye
        End If
        Select Case udtStyle.ArmholeType
            Case ArmholeTypeEnum.enmCurved
                FCapline = gdFArmLength + udtSetting.SleeveCapEase
                BCapline = gdBArmLength + udtSetting.SleeveCapEase
                CapHeight = 0.5 - gdCapIncrement
            Case ArmholeTypeEnum.enmScye
                FCapline = gdFArmLength + udtSetting.SleeveCapEase
                BCapline = gdBArmLength + udtSetting.SleeveCapEase
                CapHeight = 0.4 - gdCapIncrement
            Case ArmholeTypeEnum.enmBoatneck
                FCapline = gdFArmLength + udtSetting.SleeveCapEase
                BCapline = gdBArmLength + udtSetting.SleeveCapEase
                CapHeight = 0.3 - gdCapIncrement
            Case Else
                FCapline = gdFArmLength + udtSetting.SleeveCapEase
                BCapline = gdBArmLength + udtSetting.SleeveCapEase
                CapHeight = 0.5 - gdCapIncrement

        End Select
        Select Case udtStyleText.UStyle
            Case "Side Placket"

        End Select

    End Sub


    ''' <summary>
    ''' Draws a lens-shaped gusset between two ends, with arcs bulging 1.5 above and below the
    ''' chord.
    ''' </summary>
    Friend Sub SleeveGusset()
        Dim StartPt As Point2d = Nothing
        Dim EndPt As Point2d = Nothing
        Dim GussetWidth As Double = 3
        Dim CenterPt As Point2d = Nothing
        Dim LowerPt As Point2d = Nothing

        gActiveCAD.SetLayer(-1, lySleeveGusset)
        gActiveCAD.SetColor(-1, colSleeveGusset)
        StartPt.X = 0
        StartPt.Y = 0
        EndPt.X = gdFArmBot + gdBArmBot
        EndPt.Y = 0
        CenterPt.X = (gdFArmBot + gdBArmBot) / 2
        CenterPt.Y = GussetWidth / 2
        LowerPt.X = CenterPt.X
        LowerPt.Y = -(GussetWidth / 2)

        ' EndPt is moved along the upper arc by the combined lower armhole length, then its y is
        ' reset to 0 so both arcs meet level ends.
        LocatePtArc(StartPt, CenterPt, EndPt, (gdFArmBot + gdBArmBot), EndPt)
        EndPt.Y = StartPt.Y
        AddArcBP(StartPt, CenterPt, EndPt)
        AddArcBP(StartPt, LowerPt, EndPt)
        ' Circles mark the back lower-armhole length on both arcs. The filled circle at the start
        ' and the filled rectangle at the end use the same marks as the back and front sleeve
        ' underarms.
        LocatePtArc(StartPt, CenterPt, EndPt, gdBArmBot, P0)
        CircleMarking(P0)
        LocatePtArc(StartPt, LowerPt, EndPt, gdBArmBot, P0)
        CircleMarking(P0)
        FilledCircleMarking(StartPt)
        FilledRectangleMarking(EndPt)
        dpP0.X = CenterPt.X - 1
        dpP0.Y = 0.5
        gsPieceName = "Sleeve Gusset"
        DrawText(dpP0, lySleeveGusset)
        DrawBiasGrainline(CenterPt, LowerPt, -gdRAngle)

        If udtSetting.SeamAll > 0 Then AddSeams(lySleeveGusset, colSleeveGusset, True)

        ' A ribbed-cuff sleeve style moves the gusset 22 along x when it is separated; every other
        ' style moves it 8.
        Select Case udtStyle.SleeveStyle
            Case SleeveStyleEnum.enmRibbedCuff
                dpP0.X = 22
                dpP0.Y = 0
            Case Else
                dpP0.X = 8
                dpP0.Y = 0
        End Select
        SeparatePieces(lySleeveGusset, dpP0)
    End Sub


End Module
