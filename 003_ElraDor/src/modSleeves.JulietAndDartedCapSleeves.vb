' Drafts two sleeve patterns into the active CAD drawing. One is a two-piece sleeve: an upper cap
' piece, and a lower piece with an elbow dart. The other is a one-piece sleeve whose cap carries
' three small darts. Both subs derive the cap height and the back and front bicep widths from the
' armhole lengths, place guide points Cap1 to Cap5, and rotate them by DartAngle about pivot
' points before drawing arcs and lines. The hem sits at y = 0, the underarm line at UArmLength and
' the cap top at SlvLength, with the back at negative x and the front at positive x. Both write
' shared points and globals such as gdBicepWidth and gdSleeveSloperYOffset for later code.
Option Strict Off
Option Explicit On
Partial Module modSleeves
    ''' <summary>
    ''' Builds the upper and lower pieces on separate layers, lyUSleeve and lySleeve, and moves the
    ''' upper layer apart at the end.
    ''' </summary>
    Friend Sub JulietSleeve()
        Dim SPt As Point2d
        Dim EPt As Point2d
        Dim Cpt As Point2d
        Try
            gbShirtSleeve = False
            ' Each capline is an armhole length plus a fixed 0.15 and the cap ease. For example,
            ' gdFArmLength 9, gdBArmLength 9.5 and ease 0.5 give FCapline 9.65 and BCapline 10.15.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.6 - gdCapIncrement
            ' Cap height is a fraction of the mean capline. With gdCapIncrement 0 and
            ' SleeveCapHeight 0, the example gives 9.9 * 0.6 = 5.94.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            ' Each capline is the hypotenuse over the cap height, so the bicep half-width is the
            ' other leg. In the example, BBicep = sqrt(103.02 - 35.28) ≈ 8.23 and FBicep ≈ 7.61.
            ' If Cap exceeds a capline, Math.Sqrt returns NaN and every later point inherits it.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Picks the elbow from the measured bicep when the drafted bicep is larger, otherwise
            ' from the drafted one. A measured bicep of 12 under a drafted 15.84 gives Elbow
            ' 11.875.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            FElbow = Elbow / 2
            BElbow = Elbow / 2
            ' The hem is at y = 0, so the underarm line sits at the sleeve length and the cap top
            ' sits Cap above it.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            ' Equals (FBicep - BBicep) / 2, the x of the bicep midpoint. In the example this is
            ' about -0.31, used to offset the front wrist.
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength / 2 + 1
            Wrist = udtSetting.SleeveHemCir / 4
            dpP0.X = -(BBicep - BBicep / 8)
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
            ' Cap2 is the crossing of the line from the half-back underarm point toward the elbow
            ' with the line from the cap guide point down to the 7/8 back point. It is then
            ' shifted 0.25 away from PtA.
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
            Cap0.X = 0
            Cap0.Y = SlvLength
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = CenterBicep + Wrist * 3
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0
            ' Derived from the full centre line, cap top to hem, and 8. The back uses this angle
            ' and the front uses its negative, so both halves turn by mirrored amounts.
            DartAngle = INCHtoRAD(dpP0, dpP1, 8)
            ' SPt and EPt lie 3 down the back and front seams from the underarm toward the elbow.
            ' They are the pivots for rotating the upper cap points.
            Locate(BUArmPt, BElbowPt, 3, SPt)
            Locate(FUarmPt, FElbowPt, 3, EPt)
            'Draw Upper Back Sleeve
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)
            ' Each LinePt call needs the point's current distance from the pivot, so LegLength is
            ' recomputed before every rotation.
            LegLength = LINELENGTH(SPt, BUArmPt)
            LinePt(SPt, BUArmPt, LegLength, DartAngle, BUArmPt)
            ' The arc's middle point comes from the rotated BUArmPt, so it must be set after the
            ' rotation above.
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            LegLength = LINELENGTH(SPt, Cap1)
            LinePt(SPt, Cap1, LegLength, DartAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(SPt, Cap2)
            LinePt(SPt, Cap2, LegLength, DartAngle, Cap2)
            LegLength = LINELENGTH(SPt, Cap3)
            LinePt(SPt, Cap3, LegLength, DartAngle, Cap3)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)
            ' The back notch falls where the armhole's bottom length runs out. With gdBArmBot 3
            ' and BCap1 2.2, it sits 0.8 along Cap1 to Cap3.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            ' Raises the cap top 3 above SlvLength before the crown arcs are drawn.
            Cap0.Y = Cap0.Y + 3.0#
            dpP1.X = -0.25
            dpP1.Y = SlvLength + 3.0#
            AddArcBP(Cap0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(Cap0, dpP1, Cap3)
            ' Total back cap seam length, the sum of the two arcs and the straight middle segment.
            gdBCapLength = BCap1 + BCap2 + BCap3
            'Draw Upper Front Sleeve
            dpP1.X = 0.25
            dpP1.Y = SlvLength + 3.0#
            LegLength = LINELENGTH(EPt, Cap5)
            LinePt(EPt, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(Cap0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap5)
            LegLength = LINELENGTH(EPt, Cap4)
            LinePt(EPt, Cap4, LegLength, -DartAngle, Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            LegLength = LINELENGTH(EPt, FUarmPt)
            LinePt(EPt, FUarmPt, LegLength, -DartAngle, FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            ' These two seam lines and the style edge below close the upper piece.
            AddLineBP(FUarmPt, EPt)
            AddLineBP(BUArmPt, SPt)
            ' Style 14 gives a curved lower edge bulging 1 above the pivots. Style 35 gives a V
            ' whose point is 4 below their midpoint. Any other style draws no edge and leaves Cpt
            ' unset.
            Select Case udtStyle.SleeveStyle
                Case 14
                    dpP1.X = 0.0#
                    dpP1.Y = SPt.Y + 1
                    AddArcBP(SPt, dpP1, EPt)
                Case 35
                    LocateMid(SPt, EPt, Cpt)
                    Cpt.Y = Cpt.Y - 4.0#
                    AddLineBP(SPt, Cpt)
                    AddLineBP(EPt, Cpt)
            End Select
            dpP0.X = 0
            dpP0.Y = SlvLength - 1.0#
            dpP1.X = 0.0#
            dpP1.Y = SPt.Y + 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = 0.0#
            dpP0.Y = SlvLength + 3.0#
            dpP1.X = 0.0#
            dpP1.Y = SlvLength + 3.0# - 0.25
            DrawNotch(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = SlvLength - 3.0#
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
            DrawText(dpP0, lyUSleeve)
            ' The same edge is drawn again on the lower-sleeve layer, so both pieces share it.
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)
            Select Case udtStyle.SleeveStyle
                Case 14
                    dpP1.X = 0.0#
                    dpP1.Y = SPt.Y + 1
                    AddArcBP(SPt, dpP1, EPt)
                Case 35
                    LocateMid(SPt, EPt, Cpt)
                    Cpt.Y = Cpt.Y - 4.0#
                    AddLineBP(SPt, Cpt)
                    AddLineBP(EPt, Cpt)
            End Select

            'Draw Lower sleeve
            AddLineBP(EPt, FElbowPt)
            AddLineBP(FElbowPt, FWristPt)
            ' The front elbow-to-wrist length is kept to size the back seam.
            LegLength = LINELENGTH(FElbowPt, FWristPt)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow
            ' P1 and P2 both lie Wrist from the origin, at +gdRAngle and -gdRAngle from the line
            ' toward P0.
            Locate(dpP0, dpP1, Wrist, P0)
            LinePt(dpP0, P0, Wrist, gdRAngle, P1)
            LinePt(dpP0, P0, Wrist, -gdRAngle, P2)
            AddLineBP(SPt, BElbowPt)
            ' P3 is placed the front seam's length from P1, toward the back elbow point.
            Locate(P1, BElbowPt, LegLength, P3)
            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            ' P3 is pulled to the same distance from the dart apex as BElbowPt, so both dart legs
            ' match.
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)
            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartLeg(dpP0, BElbowPt)
            DrawDartLeg(dpP0, P3)
            ' The hem arc uses P1 here, before P1 is reused for the dart fold below.
            AddLineBP(P1, P3)
            dpP1.X = P2.X + Wrist
            dpP1.Y = P2.Y
            AddArcBP(P1, P2, dpP1)
            dpP1.X = P2.X + Wrist
            dpP1.Y = P2.Y
            AddLineBP(FWristPt, dpP1)
            LocateMid(BElbowPt, P3, P0)
            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            ' P1 is rebuilt by mirroring P3's angle about the apex line. Int1 is where that line
            ' meets the dart centre through the leg midpoint P0. The lines to Int1 close the dart
            ' at the seam edge.
            dAngle = CalcAngle(dpP0, P3, P1)
            LegLength = LINELENGTH(dpP0, P3)
            LinePt(P3, dpP0, LegLength, 3.14159265358979 - dAngle, P1)
            FindInt(dpP0, P0, P3, P1, Int1)
            AddLineBP(P3, Int1)
            AddLineBP(BElbowPt, Int1)
            dpP0.X = -(BElbow - BElbow / 2)
            dpP0.Y = ShldElbow
            DrawDartCenter(dpP0, Int1)
            ' For any other style, dpP0 keeps the dart apex set above as the grainline start.
            Select Case udtStyle.SleeveStyle
                Case 14
                    dpP0.X = 0.0#
                    dpP0.Y = SPt.Y
                Case 35
                    dpP0.X = 0.0#
                    dpP0.Y = Cpt.Y - 1
            End Select
            dpP1.X = 0.0#
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = -1
            dpP0.Y = ShldElbow - 3.0#
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
            DrawText(dpP0, lySleeve)
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            ' Measured between the rotated underarm points, not the unrotated bicep widths.
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)
            dpP0.X = 0.0#
            dpP0.Y = 3
            ' Runs after the seams so the upper layer's seam lines move with it.
            SeparatePieces(lyUSleeve, dpP0)
        Catch ex As Exception
            Dim Caption As String
            Caption = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(Caption, ex)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Drafts a one-piece sleeve. The underarm points are the pivots, and three 1.25-wide,
    ''' 1.25-deep darts sit along the cap crown.
    ''' </summary>
    Friend Sub DartedCapSleeve()
        Dim SPt As Point2d
        Dim EPt As Point2d
        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.6 - gdCapIncrement
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If
            ' Elbow widths come from the elbow circumference setting, so Elbow here only shapes
            ' the Cap2 guide line.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ' The elbow line is the elbow depth below the underarm line.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            ' Wrist is half of the smaller of hem circumference and bicep. A hem of 10 under a
            ' bicep of 15.84 gives 5.
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If
            dpP0.X = -(BBicep - BBicep / 8)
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
            Cap0.X = 0
            ' The cap top is raised only 1.25 here, matching the dart depth.
            Cap0.Y = SlvLength + 1.25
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
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y
            ' The angle comes from the back underarm-to-centre span and 2. It turns back points
            ' one way and front points the other.
            DartAngle = INCHtoRAD(BUArmPt, dpP1, 2)
            ' The pivots are the underarm points themselves, so BUArmPt and FUarmPt stay fixed
            ' while the cap points rotate.
            SPt.X = BUArmPt.X
            SPt.Y = BUArmPt.Y
            Pivot2.X = FUarmPt.X
            Pivot2.Y = FUarmPt.Y
            EPt.X = 0.0#
            EPt.Y = UArmLength + 1.25
            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            LegLength = LINELENGTH(SPt, Cap1)
            LinePt(SPt, Cap1, LegLength, DartAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            LegLength = LINELENGTH(SPt, Cap2)
            LinePt(SPt, Cap2, LegLength, DartAngle, Cap2)
            LegLength = LINELENGTH(SPt, Cap3)
            LinePt(SPt, Cap3, LegLength, DartAngle, Cap3)
            ' Unlike the two-piece sleeve, Cap2 is kept here as the middle of a curved arc, not a
            ' straight segment.
            AddArcBP(Cap1, Cap2, Cap3)
            ' The back notch is measured along the arc by the length left after the first arc.
            LocatePtArc(Cap1, Cap2, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)
            'Draw dart 2
            dpP1.X = -0.25
            dpP1.Y = Cap0.Y
            LegLength = LENGTHOFARC(Cap0, dpP1, Cap3)
            ' Distances are measured along the crown arc from the Cap0 end. With an arc length of
            ' 4, the dart legs P0 and P1 fall at 1.375 and 2.625. The arc middles P2 and P3 fall
            ' at 1.125 and 2.875.
            LocatePtArc(Cap0, dpP1, Cap3, LegLength / 2 - 0.625, P0)
            LocatePtArc(Cap0, dpP1, Cap3, LegLength / 2 + 0.625, P1)
            LocatePtArc(Cap0, dpP1, Cap3, LegLength / 2 - 0.875, P2)
            LocatePtArc(Cap0, dpP1, Cap3, LegLength / 2 + 0.875, P3)
            LocateMidArc(Cap0, dpP1, Cap3, dpP1)
            dpP0.X = 0.0#
            dpP0.Y = UArmLength + 1.25
            ' The dart apex lies 1.25 from the arc midpoint toward the raised underarm centre
            ' point.
            Locate(dpP1, dpP0, 1.25, EPt)
            DrawDartLeg(P0, EPt)
            DrawDartLeg(P1, EPt)
            ' A negative distance puts P4 0.125 outside the cap, forming the dart's fold peak.
            Locate(dpP1, dpP0, -0.125, P4)
            AddLineBP(P0, P4)
            AddLineBP(P1, P4)
            ' The crown is redrawn on both sides of the dart, leaving the gap between P0 and P1
            ' open. It ends at -0.625, the left leg of the centre dart.
            AddArcBP(Cap3, P3, P1)
            dpP0.X = -0.625
            dpP0.Y = Cap0.Y
            AddArcBP(P0, P2, dpP0)
            'Draw Dart 3
            dpP0.X = -0.625
            dpP0.Y = Cap0.Y
            dpP1.X = 0.0#
            dpP1.Y = Cap0.Y - 1.25
            dpP2.X = 0.625
            dpP2.Y = Cap0.Y
            DrawDartLeg(dpP0, dpP1)
            DrawDartLeg(dpP2, dpP1)
            dpP1.X = 0.0#
            dpP1.Y = Cap0.Y + 0.125
            AddLineBP(dpP0, dpP1)
            AddLineBP(dpP2, dpP1)
            dpP1.X = 0.625
            dpP1.Y = Cap0.Y
            LegLength = LINELENGTH(Pivot2, Cap5)
            ' Cap5 must be rotated before the front crown arc is measured, because the arc ends at
            ' it.
            LinePt(Pivot2, Cap5, LegLength, -DartAngle, Cap5)
            dpP1.X = 0.25
            dpP1.Y = Cap0.Y
            LegLength = LENGTHOFARC(Cap0, dpP1, Cap5)
            LocatePtArc(Cap0, dpP1, Cap5, LegLength / 2 - 0.625, P0)
            LocatePtArc(Cap0, dpP1, Cap5, LegLength / 2 + 0.625, P1)
            LocatePtArc(Cap0, dpP1, Cap5, LegLength / 2 - 0.875, P2)
            LocatePtArc(Cap0, dpP1, Cap5, LegLength / 2 + 0.875, P3)
            LocateMidArc(Cap0, dpP1, Cap5, dpP1)
            dpP0.X = 0.0#
            dpP0.Y = UArmLength + 1.25
            Locate(dpP1, dpP0, 1.25, EPt)
            DrawDartLeg(P0, EPt)
            DrawDartLeg(P1, EPt)
            Locate(dpP1, dpP0, -0.125, P4)
            AddLineBP(P0, P4)
            AddLineBP(P1, P4)
            AddArcBP(Cap5, P3, P1)
            dpP0.X = 0.625
            dpP0.Y = Cap0.Y
            AddArcBP(P0, P2, dpP0)
            ' Cap4 is rotated only after the front dart is done, since the dart uses just Cap5.
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -DartAngle, Cap4)
            AddLineBP(Cap4, Cap5)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            ' The sides and hem of this sleeve are not drawn directly here. DrawSleeveUnderarmSeam
            ' is passed SlvLength and 0.
            DrawSleeveUnderarmSeam(SlvLength, 0)
            dpP0.X = 0.0#
            dpP0.Y = SlvLength - 2.0#
            dpP1.X = 0.0#
            dpP1.Y = BWristPt.Y + 1
            DrawGrainline(dpP0, dpP1)
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            dpP0.X = -1.0#
            dpP0.Y = SlvLength - 3.0#
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
        Catch ex As Exception
            Dim Caption As String
            Caption = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(Caption, ex)
            Return
        End Try
    End Sub
End Module
