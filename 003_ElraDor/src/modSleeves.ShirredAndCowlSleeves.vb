' Draws two sleeve styles, shirred and cowl, into the active CAD drawing on the sleeve layer and
' colour. Both turn front and back caplines and a cap height into a cap rise, solve right
' triangles for the back and front bicep half-widths, then place cap, underarm, elbow and wrist
' points. The frame puts X = 0 at the sleeve centre with the back at negative X, the underarm line
' at UArmLength, the wrist at Y = 0 and the cap top at SlvLength. Both routines read and write
' shared module and global fields rather than parameters, draw and measure the cap, then add
' markings, grainline, notch, label and optional seams. They leave gdSleeveSloperYOffset,
' gdBicepWidth and gdCapDiff in globals for later code.
Partial Module modSleeves

#Region "Module Level Variables"

    'LOCAL VARIABLES
#End Region

#Region "Shirred Sleeve Module SleeveFunctions"

    ''' <summary>
    ''' Builds the shirred sleeve. Cap points come from fixed fractions of the bicep halves, and
    ''' each cap segment's length is summed into gdBCapLength and gdFCapLength. The back wrist leg
    ''' is then swung about the back elbow so that its length matches the front leg.
    ''' </summary>
    Friend Sub ShirredSleeve()
        Try
            gbShirtSleeve = False 'makes it work off some of the fitting sleeve routine
            ' FCapline, BCapline and CapHeight are filled here and must be set before Cap is
            ' computed below.
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            ' Cap is the average capline times CapHeight plus the cap-height setting. For example,
            ' BCapline 9, FCapline 8, CapHeight 0.6 and a setting of 0 give 8.5 * 0.6 = 5.1.
            Cap = ((((BCapline) + (FCapline)) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            ' Each capline is the hypotenuse over the cap rise, so the bicep half is the other
            ' leg. With the example above, BBicep = sqrt(81 - 26.01) ≈ 7.42 and FBicep ≈ 6.16. A
            ' capline shorter than Cap makes Math.Sqrt return NaN.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)

            Bicep = BBicep + FBicep

            ' Elbow only sets PtB.X below. It becomes the measured bicep less 0.125 when the
            ' drafted bicep is larger, otherwise the drafted bicep less 0.25.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            ' The cap top sits Cap above the underarm line. The elbow line is SleeveElbowDepth
            ' below it, and the wrist is SleeveLength below it, at Y = 0.
            SlvLength = (Cap + udtSetting.SleeveLength)
            UArmLength = udtSetting.SleeveLength
            ' This is the X of the bicep midpoint. For the example, -(7.42 - 13.58 / 2) ≈ -0.63,
            ' just behind the centre line.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = (UArmLength - udtSetting.SleeveElbowDepth)
            Wrist = udtSetting.SleeveHemCir / 4

            'set layer for sleeve pieces
            gActiveCAD.SetLayer(-1, lySleeve)

            'set color
            gActiveCAD.SetColor(-1, colSleeve)

            'FIND CAP BEGIN POINT
            'SET POINT 0 AND 1 TO CREATE LINE
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = BBicep / 8
            'LOCATE POINT
            Locate(dpP0, dpP1, Distance, Cap1)

            'HINGE PT NEEDED FOR INTERSCT LINES ALG
            PtA.X = -(BBicep - (BBicep / 2))
            ' PtA–PtB runs from the back bicep midpoint down toward the elbow, and PtC–PtD is the
            ' same cap line used for Cap1. Their intersection gives Cap2.
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            'HINGE PT NEEDED FOR INTERSCT LINES ALG
            '************************************
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength


            'REQUIRES 5 PTS IN ARGUMENTS LIST TO FIND POINT INTERSECTION BETWEEN 2 LINES
            'PTS FOR LINE 1 - A & B
            'PTS FOR LINE 2 - C & D
            'RETURNS INT IN E
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            ''front sleeve
            dpP0.X = -(Bicep / 8)
            ' Cap3 lies on the same back-side line as Cap1 but is measured Bicep/8 down from the
            ' cap-top end.
            dpP0.Y = SlvLength

            'SET POINT 0 AND 1 TO CREATE LINE
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = Bicep / 8
            'LOCATE POINT
            Locate(dpP0, dpP1, Distance, Cap3)

            ' Cap4 starts three quarters of the way out along the front bicep and is measured
            ' FBicep/4 toward the top. Cap5 uses the same front line measured Bicep/8 down from
            ' the top.
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength

            'SET POINT 0 AND 1 TO CREATE LINE
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = FBicep / 4
            'LOCATE POINT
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

            ' The front wrist is three wrist quarters forward of the bicep midpoint at Y = 0. It
            ' is later pulled back along the elbow line.
            FWristPt.X = CenterBicep + (Wrist * 3)
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' The back cap is built from three pieces: the underarm arc to Cap1, the straight run
            ' Cap1–Cap3, and the arc from the top centre to Cap3. Their lengths add up to
            ' gdBCapLength.
            dpP1.X = -(BBicep - 0.25)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            ' The marking goes gdBArmBot from the underarm along the cap. The arc length already
            ' used is subtracted before stepping along Cap1–Cap3.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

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

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - 0.25
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            ' The front marking is placed the same way as the back one, but measured from Cap4
            ' after the underarm arc FCap3.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(BUArmPt, BElbowPt)

            ' The front leg length from elbow to first wrist point becomes the target length for
            ' the back leg.
            LegLength = LINELENGTH(FElbowPt, FWristPt)

            ' dpP0 is the wrist centre. BWristPt and P2 are set Wrist away from it on either side,
            ' using gdRAngle and its negative.
            dpP0.X = 0
            dpP0.Y = BUArmPt.Y - udtSetting.SleeveLength
            dpP1.X = -(BElbow / 2)
            dpP1.Y = ShldElbow

            Locate(dpP0, dpP1, Wrist, P0)
            LinePt(dpP0, P0, Wrist, gdRAngle, BWristPt)
            LinePt(dpP0, P0, Wrist, -gdRAngle, P2)

            ' P3 is placed the front leg length from the back wrist toward the back elbow. It is
            ' then re-placed at the same radius about the back elbow midpoint, and dAngle is taken
            ' there.
            Locate(BWristPt, BElbowPt, LegLength, P3)
            dpP0.X = -(BElbow - (BElbow / 2))
            dpP0.Y = ShldElbow
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)
            dAngle = CalcAngle(dpP0, BElbowPt, P3)

            dpP1.X = P2.X + Wrist
            dpP1.Y = P2.Y
            LocatePtArc(BWristPt, P2, dpP1, 2, P1)

            ' Both wrist points are turned by -dAngle about the back elbow midpoint. This keeps
            ' their distances from it and lines the back leg up with P3.
            LegLength = LINELENGTH(dpP0, P1)
            LinePt(dpP0, P1, LegLength, -dAngle, P2)
            LegLength = LINELENGTH(dpP0, BWristPt)
            LinePt(dpP0, BWristPt, LegLength, -dAngle, BWristPt)

            AddLineBP(BWristPt, BElbowPt)
            FilledCircleMarking(BElbowPt)
            FilledCircleMarking(FElbowPt)

            AddLineBP(BWristPt, P2)
            RectangleMarking(BWristPt)
            AddLineBP(dpP0, P2)
            FilledRectangleMarking(P2)

            ' The front wrist arc length is taken first. Then P1 and FWristPt are moved by -6 with
            ' Locate, and P1 is re-placed with LocatePtArc using that stored arc length.
            dpP1.X = P1.X + Wrist
            dpP1.Y = P1.Y + 0.25
            LegLength = LENGTHOFARC(P1, dpP1, FWristPt)
            Locate(P1, dpP0, -6, P1)
            Locate(FWristPt, FElbowPt, -6, FWristPt)
            AddLineBP(FElbowPt, FWristPt)
            dpP1.X = P1.X + Wrist
            dpP1.Y = P1.Y
            LocatePtArc(FWristPt, dpP1, P1, LegLength, P1)
            AddLineBP(P1, FWristPt)
            RectangleMarking(FWristPt)
            AddLineBP(dpP0, P1)
            FilledRectangleMarking(P1)

            ' In unit mode 0, the cap-minus-armhole differences are rounded to 2 places. In mode 1
            ' they are scaled by dUnits, while CapDiff stays unscaled. Any other mode leaves all
            ' three values unchanged.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)

                    ' CapDiff is half the front excess minus the back excess. For example, front
                    ' 0.3 and back 0.6 give -0.15, and the total gdCapDiff is 0.9.
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff

                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)

                    CapDiff = Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select


            ' These globals describe this sleeve for code that runs after it: the vertical offset
            ' of the cap top and the underarm width.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            ' The grainline and top notch sit at X = -CapDiff, so they shift toward the side with
            ' less cap excess. In the example they move to X = 0.15.
            dpP0.X = -CapDiff
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2

            DrawGrainline(dpP0, dpP1)

            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 0.25

            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"

            DrawText(dpP0, lySleeve)

            ' Seam allowances are added only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)

        Catch ex As Exception
            ' Any failure is reported under this method's name, and no exception reaches the
            ' caller.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

#End Region

#Region "Cowl Sleeve Module SleeveGenerics"

    ''' <summary>
    ''' Builds the cowl sleeve. It uses the same cap construction, then spreads the sleeve about a
    ''' pivot on the centre line at elbow height. The back points turn by DartAngle and the front by
    ''' -DartAngle, which opens a gap at the cap top between C2 and C3.
    ''' </summary>
    Friend Sub CowlSleeve()
        Dim C1, C2, C3 As New Point2d
        Try
            gbShirtSleeve = False 'makes it work off some of the fitting sleeve routine
            ' The caplines come straight from the armhole lengths plus 0.15 and the cap ease. For
            ' example, 8.5 + 0.15 + 0.25 = 8.9. CapHeight drops by gdCapIncrement from 0.6.
            FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
            CapHeight = 0.6 - (gdCapIncrement)

            Cap = ((((BCapline) + (FCapline)) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - 0.125
            Else
                Elbow = Bicep - 0.25
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = (Cap + udtSetting.SleeveLength)
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = (UArmLength - udtSetting.SleeveElbowDepth)
            Wrist = udtSetting.SleeveHemCir / 4
            ' The final wrist half-width is half of the smaller of bicep and hem circumference.
            ' Bicep 13.58 with hem 10 gives 5, and hem 16 gives 6.79.
            If Bicep > udtSetting.SleeveHemCir Then
                Wrist = udtSetting.SleeveHemCir / 2
            Else
                Wrist = Bicep / 2
            End If

            'set layer for all sleeve pieces
            gActiveCAD.SetLayer(-1, lySleeve)

            'set color
            gActiveCAD.SetColor(-1, colSleeve)

            'FIND CAP BEGIN POINT
            'SET POINT 0 AND 1 TO CREATE LINE
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = BBicep / 8
            'LOCATE POINT
            Locate(dpP0, dpP1, Distance, Cap1)

            'HINGE PT NEEDED FOR INTERSCT LINES ALG
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow

            'HINGE PT NEEDED FOR INTERSCT LINES ALG
            '************************************
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength

            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength


            'REQUIRES 5 PTS IN ARGUMENTS LIST TO FIND POINT INTERSECTION BETWEEN 2 LINES
            'PTS FOR LINE 1 - A & B
            'PTS FOR LINE 2 - C & D
            'RETURNS INT IN E
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -0.25, Cap2)

            ''front sleeve
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength

            'SET POINT 0 AND 1 TO CREATE LINE
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = Bicep / 8
            'LOCATE POINT
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength

            'SET POINT 0 AND 1 TO CREATE LINE
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength

            'SET DISTANCE FROM BP TO CAP BEGIN POINT
            Distance = FBicep / 4
            'LOCATE POINT
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength

            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength

            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            ' Cap0 is the cap top on the centre line. It is later split into C2 and C3 by the
            ' spread.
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

            ' The wrist points are symmetric about X = 0 at Y = 0 and are not spread.
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength


            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = 0

            DartAngle = INCHtoRAD(dpP0, dpP1, 8)

            ' C1 is the pivot for the spread. Each LinePt call passes the point's own distance
            ' from C1, so the moved point stays that far from C1.
            C1.X = 0
            C1.Y = ShldElbow

            LegLength = LINELENGTH(C1, BUArmPt)
            LinePt(C1, BUArmPt, LegLength, DartAngle, BUArmPt)

            dpP1.X = BUArmPt.X + 0.25
            dpP1.Y = BUArmPt.Y
            LegLength = LINELENGTH(C1, Cap1)
            LinePt(C1, Cap1, LegLength, DartAngle, Cap1)

            ' The back underarm arc is drawn after both of its end points have been turned. dpP1
            ' is taken 0.25 in from the turned underarm point.
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            LegLength = LINELENGTH(C1, Cap2)
            LinePt(C1, Cap2, LegLength, DartAngle, Cap2)

            LegLength = LINELENGTH(C1, Cap3)
            LinePt(C1, Cap3, LegLength, DartAngle, Cap3)

            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            'Cap0 move to .25"
            LegLength = LINELENGTH(C1, Cap0)
            ' Cap0 is turned both ways. C2 joins the back cap through Cap3 and C3 joins the front
            ' cap through Cap5, each with a helper point 0.25 in and 0.1 down.
            LinePt(C1, Cap0, LegLength, DartAngle, C2)
            dpP1.X = C2.X - 0.25
            dpP1.Y = C2.Y - 0.1
            AddArcBP(C2, dpP1, Cap3)

            LinePt(C1, Cap0, LegLength, -DartAngle, C3)
            dpP1.X = C3.X + 0.25
            dpP1.Y = C3.Y - 0.1

            LegLength = LINELENGTH(C1, Cap5)
            LinePt(C1, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(C3, dpP1, Cap5)

            LegLength = LINELENGTH(C1, Cap4)
            LinePt(C1, Cap4, LegLength, -DartAngle, Cap4)
            AddLineBP(Cap4, Cap5)

            LegLength = LINELENGTH(C1, FUarmPt)
            LinePt(C1, FUarmPt, LegLength, -DartAngle, FUarmPt)
            dpP1.X = FUarmPt.X - 0.25
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            EaseCircleMarking(Cap4)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            ' This line closes the opening at the cap top between the two turned copies of Cap0.
            AddLineBP(C3, C2)

            DrawSleeveUnderarmSeam((SlvLength), 0)

            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 2
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            ' Notches hang 0.25 below each end of the cap-top opening.
            dpP1.X = C3.X
            dpP1.Y = C3.Y - 0.25
            DrawNotch(C3, dpP1)
            dpP1.X = C2.X
            dpP1.Y = C2.Y - 0.25
            DrawNotch(C2, dpP1)

            ' A zero gdCapDiff tells later code there is no cap difference. The grainline here
            ' stays at X = 0.
            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"

            DrawText(dpP0, lySleeve)

            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub

#End Region

End Module
