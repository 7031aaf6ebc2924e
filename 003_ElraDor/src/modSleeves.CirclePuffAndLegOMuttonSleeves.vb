Partial Module modSleeves
    'Program Module - Basic Sleeve
    'Purpose: Module performs the calculations and drawings of the
    'Basic Sleeve
    '
    'Functions:
    'CircleSleeve
    'OffsetCircleSleeve
    'PuffSleeve
    'LegOMuttonSleeve
    '
    'Dependencies:
    'modFunctionCalls
    'modCalculations
    'modText
    'gActiveCAD
    '
#Region "Common Variables"

    'Front and Back Cap Bottom Lines
    'Unper sleeve measurements

#End Region

    Friend Sub CircleSleeve()
        'input:  all FCap1 * *
        'output: Cap circle sleeve pattern
        Dim radius As Double
        Dim dlength As Double
        Dim CapCenter As Point2d
        Dim dpCapTop As Point2d

        radius = 0
        dlength = 0
        CapCenter = New Point2d
        dpCapTop = New Point2d

        Try

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, modLayerConstants.colSleeve)
            dlength = gdBArmLength + gdFArmLength
            ' The radius makes the inner circle's circumference equal to the armhole. For example,
            ' back 9 + front 9 = 18 gives a radius of 18 / 2π ≈ 2.86.
            radius = dlength / (2 * Math.PI)

            CapCenter.X = 0.0
            CapCenter.Y = 0.0
            dpCapTop.X = 0.0
            dpCapTop.Y = radius

            AddCircleBP(CapCenter, dpCapTop)

            ' The outer circle lies SleeveLength beyond the inner one, so the ring is the sleeve
            ' length wide all the way round.
            dpCapTop.Y = udtSetting.SleeveLength + radius
            AddCircleBP(CapCenter, dpCapTop)

            ' The allowance goes inside the inner circle and outside the outer one. A value of
            ' zero or less draws no allowance.
            If udtSetting.SeamAll > 0 Then
                dpCapTop.Y = radius - udtSetting.SeamAll
                AddCircleBP(CapCenter, dpCapTop)

                ' Last fetches the newest entity, so it has to come straight after the circle it
                ' recolours as a seam.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, modAAConvert.colSeams)

                dpCapTop.Y = udtSetting.SleeveLength + radius + udtSetting.SeamAll
                AddCircleBP(CapCenter, dpCapTop)

                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, modAAConvert.colSeams)
            End If
            gdCapDiff = 0
            gdBCapDiff = 0
            dpP0.X = radius + 2
            dpP0.Y = 0.0
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

        Catch ex As Exception
            ' Errors are passed to GeneralError with the method name, and any entities already
            ' drawn stay in place.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub OffsetCircleSleeve()
        'input:  all FCap1 * *
        'output: Cap circle sleeve pattern
        Dim radius As Double
        Dim dlength As Double
        Dim CapCenter As Point2d
        Dim dpCapTop As Point2d

        radius = 0
        dlength = 0
        CapCenter = New Point2d
        dpCapTop = New Point2d

        Try
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, modLayerConstants.colSleeve)
            dlength = gdBArmLength + gdFArmLength
            radius = dlength / (2 * Math.PI)

            CapCenter.X = 0.0
            CapCenter.Y = 0.0
            dpCapTop.X = 0.0
            dpCapTop.Y = radius

            AddCircleBP(CapCenter, dpCapTop)
            DrawDiamondMarking(dpCapTop)

            'mark the center for drawing another TWAS with measurement in host cad...

            dpP0.X = CapCenter.X
            dpP0.Y = CapCenter.Y - radius

            dpCapTop.Y = udtSetting.SleeveLength + radius

            ' The outer circle is centred at the bottom of the inner one. Since the second point
            ' lies on the circle, its radius is SleeveLength + 2 × radius. The ring is therefore
            ' SleeveLength wide at the top and SleeveLength + 2 × radius at the bottom. For
            ' example, a radius of 2.86 and a length of 10 give 10 at the top and 15.72 at the
            ' bottom.
            AddCircleBP(dpP0, dpCapTop)

            'mark the center for drawing another TWAS with measurement in host cad...

            dpP0.X = CapCenter.X
            dpP0.Y = CapCenter.Y - radius

            'Reference points for sleeve grainline
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 0.25

            ' The markings go at the offset centre, with a reference point 1/4 inch below it.
            DrawMarkings(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                dpCapTop.Y = radius - udtSetting.SeamAll
                AddCircleBP(CapCenter, dpCapTop)

                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, modAAConvert.colSeams)

                dpP0.X = CapCenter.X
                dpP0.Y = CapCenter.Y - radius

                dpCapTop.Y = udtSetting.SleeveLength + radius + udtSetting.SeamAll

                ' The seam circle uses the same offset centre so the allowance stays even.
                AddCircleBP(dpP0, dpCapTop)

                bReturnVal = gActiveCAD.Last(glEHandle0)
                gActiveCAD.SetColor(glEHandle0, modAAConvert.colSeams)
            End If
            dpP0.X = radius + 2
            dpP0.Y = 0.0
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

            gdCapDiff = 0
            gdBCapDiff = 0

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub PuffSleeve()
        'input:  Fbicep, gssleevepuff, pBack0, gssleevelength
        'output: sleeve pattern
        Try
            gbShirtSleeve = False
            'Define the original armsize measurements
            FCapline = gdFArmLength
            BCapline = gdBArmLength
            CapHeight = 0.6 - gdCapIncrement
            'Raise the top of the sleeve by half the cap height
            Cap = ((BCapline + FCapline) / 2) * CapHeight
            'Twice, each cap height measurement, if measured horizontally
            'is the measurement of the top bicep
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)

            'Regain the capheight measurements for the puffsleeve
            Bicep = BBicep + FBicep
            'Elbow taken from sleeve block
            If Bicep > udtMeas.Bicep Then
                ' Elbow only places PtB, which guides Cap2. When the drafted bicep is larger than
                ' the measured one, Elbow sits 1/8 below the measurement; otherwise it sits 1/4
                ' below the drafted bicep.
                Elbow = udtMeas.Bicep - (1 / 8)
            Else
                Elbow = Bicep - (2 / 8)
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            ' On the Y axis the wrist line is at 0, the underarm at SleeveLength and the cap top
            ' at SleeveLength + Cap. On the X axis the back is negative and the front is positive.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ' The elbow depth is measured down from the underarm line, so it has to be less than
            ' SleeveLength to land on the sleeve.
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth   'depth of the elbow


            ' Wrist is half of the finished opening. Cuff types 1, 4, 12, 13, 14 and 19 add 1 inch
            ' of overlap unless the placket is Tailored or Bias Bound. Type 17 adds the inch to
            ' the hem instead. A cuff value of zero or less falls back to the hem circumference.
            If udtStyle.SleeveCuff > 0 Then
                Select Case udtStyle.SleeveCuff
                    Case 2
                        Wrist = udtSetting.SleeveCuffLength / 2
                    Case 1, 4, 12, 13, 14, 19
                        Select Case udtStyleText.SleevePlacket
                            Case "Tailored", "Bias Bound"
                                Wrist = udtSetting.SleeveCuffLength / 2
                            Case Else
                                'Add one inch for an overlap
                                Wrist = (udtSetting.SleeveCuffLength + 1) / 2
                        End Select
                    Case 17
                        Wrist = (udtSetting.SleeveHemCir + 1) / 2
                    Case Else
                        Wrist = udtSetting.SleeveHemCir / 2
                End Select
            Else
                Wrist = udtSetting.SleeveHemCir / 2
            End If

            'Back Cap Calculations

            'move 1/8 of the length of the back biceps inwards and up
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)

            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength

            ' Cap2 is where the line from the half-bicep point toward the elbow guide crosses the
            ' back cap line. The negative distance that follows moves it 1/4 inch away from PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            'Move out from the intersect point for 1/4 of an inch.
            Locate(Cap2, PtA, -(1 / 4), Cap2)

            'Locate back cap
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            'Front Cap Calculations

            'locate the front cap 1 points
            dpP0.X = (FBicep / 2) + (FBicep / 4) 'back of the face of the sleeve must end here.
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength

            Distance = FBicep / 4 '1/4 points on the front biceps measurement
            Locate(dpP0, dpP1, Distance, Cap4)

            'Locate the front cap
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            'Define points 
            'defining back points
            BUArmPt.X = -(BBicep)
            BUArmPt.Y = UArmLength
            BElbowPt.X = -(BElbow)
            BElbowPt.Y = ShldElbow
            BWristPt.X = -Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            'defining front points
            FUarmPt.X = (FBicep)
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            FWristPt.X = Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            'calculate angle for sleeve flsleeve "slope"
            Gathers = (gdBArmTop + gdFArmTop) * udtSetting.SleeveGathers
            ' Gathers is a multiplier on the armhole top, and GAmount is a quarter of the excess.
            ' For example, a top of 8 with 1.5 gives 12, an excess of 4 and a GAmount of 1. A
            ' multiplier of 1 gives no pivot, and a multiplier below 1 gives a negative angle that
            ' turns the halves the other way.
            GAmount = (Gathers - (gdBArmTop + gdFArmTop)) / 4
            ' The pivots sit on the wrist line (Y = 0) under the unrotated Cap2 and Cap4. They
            ' must be set before those points are rotated.
            Pivot1.X = Cap2.X : Pivot1.Y = 0 : Pivot2.X = Cap4.X : Pivot2.Y = 0
            DartAngle = INCHtoRAD(Pivot1, Cap2, GAmount)

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, modLayerConstants.colSleeve)

            'pivot left 
            'Back Cap1
            LegLength = LINELENGTH(Pivot1, BUArmPt)
            ' Every back point turns by 1.5 times the dart angle about Pivot1, and every front
            ' point turns by the negative of that about Pivot2. Each point is rotated before it is
            ' drawn, so the arcs and lines use the turned positions.
            LinePt(Pivot1, BUArmPt, LegLength, DartAngle * 1.5, BUArmPt)
            LegLength = LINELENGTH(Pivot1, Cap1)
            LinePt(Pivot1, Cap1, LegLength, DartAngle * 1.5, Cap1)
            'Rounds edge of cap
            dpP1.X = BUArmPt.X + (1 / 4)
            dpP1.Y = BUArmPt.Y + (1 / 10)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            'Back Cap2
            LegLength = LINELENGTH(Pivot1, Cap2)
            LinePt(Pivot1, Cap2, LegLength, DartAngle * 1.5, Cap2)

            'Back Cap3
            LegLength = LINELENGTH(Pivot1, Cap3)
            LinePt(Pivot1, Cap3, LegLength, DartAngle * 1.5, Cap3)
            AddLineBP(Cap1, Cap3)

            ' The back marking sits at the back armhole bottom length measured along the cap. Arc
            ' BCap1 is already used up, so the remainder is laid along the line from Cap1 to Cap3.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = -(1 / 4)
            dpP1.Y = SlvLength + 2
            ' For the puff, the cap top is raised 2 inches above the drafted cap. The front arc
            ' and the notch use this same point.
            AddArcBP(dpP0, dpP1, Cap3) 'point in front of an elbow 

            'pivot right
            'Front cap 1
            dpP0.X = 0
            dpP0.Y = SlvLength + 2
            dpP1.X = (1 / 4)
            dpP1.Y = SlvLength + 2
            LegLength = LINELENGTH(Pivot2, Cap5)
            LinePt(Pivot2, Cap5, LegLength, -DartAngle * 1.5, Cap5)
            AddArcBP(dpP0, dpP1, Cap5)
            LegLength = LINELENGTH(Pivot2, Cap4)
            LinePt(Pivot2, Cap4, LegLength, -DartAngle * 1.5, Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            'FCap3
            LegLength = LINELENGTH(Pivot2, FUarmPt)
            LinePt(Pivot2, FUarmPt, LegLength, -DartAngle * 1.5, FUarmPt)
            'Rounds edge of cap
            dpP1.X = FUarmPt.X - (1 / 4)
            dpP1.Y = FUarmPt.Y + (1 / 10)
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(FUarmPt, dpP1, Cap4)
            'Cap 1 is the front at this point in the program.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)
            'FCap 1 is defined relative to the capheight and the length of line

            'Front Wrist
            LegLength = LINELENGTH(Pivot2, FWristPt)
            LinePt(Pivot2, FWristPt, LegLength, -DartAngle * 1.5, FWristPt)

            'Back Wrist
            LegLength = LINELENGTH(Pivot1, BWristPt)
            LinePt(Pivot1, BWristPt, LegLength, DartAngle * 1.5, BWristPt)

            'Seams for the unper arm
            DrawSleeveUnderarmSeam(SlvLength, 0)

            'grainline and notch
            dpP0.X = 0 : dpP0.Y = SlvLength - 2
            dpP1.X = 0 : dpP1.Y = BWristPt.Y + 1
            ' The grainline runs from 2 inches below the drafted cap top to 1 inch above the wrist
            ' line.
            DrawGrainline(dpP0, dpP1)
            'puff sleeve notch location is 2 inches infront of the elbow
            dpP0.X = 0 : dpP0.Y = SlvLength + 2
            dpP1.X = 0 : dpP1.Y = SlvLength + 2 - (1 / 4)
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

            ' Seams are added only after the whole outline exists, on the same layer and colour as
            ' the piece.
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, modLayerConstants.colSleeve, True)
            gdCapDiff = 0
            ' These values feed later drafting. The bicep width is measured between the pivoted
            ' underarm points, so it includes the spread from pivoting and not just Bicep.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    Friend Sub LegOMuttonSleeve()
        'input:  gfsleevepuff {gfbicep,gfforearm,gfwrist}
        'output: leg of mutton sleeve pattern
        Try
            'Added these to show it is not a shirtsleeve
            Dim BackPivot As Point2d
            Dim FrontPivot As Point2d
            BackPivot = New Point2d : FrontPivot = New Point2d
            gbShirtSleeve = False
            'Define the original armsize measurements
            FCapline = gdFArmLength + (3 / 20) + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + (3 / 20) + udtSetting.SleeveCapEase
            'Multiply CapHeight by the difference between the measurement and 6/10, 
            'in order to shorten the sleeve cap.
            CapHeight = 0.6 - gdCapIncrement
            'Raise the top of the sleeve by half the cap height
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
            'Twice, each cap height measurement, if measured horizontally
            'is the measurement of the top bicep
            BBicep = Math.Sqrt((BCapline ^ 2) - Cap ^ 2)
            FBicep = Math.Sqrt((FCapline ^ 2) - Cap ^ 2)

            'Regain the capheight measurements for the puff sleeve
            Bicep = BBicep + FBicep
            'Elbow is taken from sleeve block
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - (1 / 8)
            Else
                Elbow = Bicep - (2 / 8)
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2

            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength  'length of upper arm
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth   'depth of elbow
            ' This is a quarter of the hem, whereas the puff sleeve uses half. It is multiplied by
            ' 3 for the front wrist and also sets the size of the wrist curve.
            Wrist = udtSetting.SleeveHemCir / 4 'wrist circumferance, only used in the leg o'mutton

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, modLayerConstants.colSleeve)
            'Back Cap Calculations
            'move 1/8 of the length of the back biceps inwards and up
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Locate(dpP0, dpP1, Distance, Cap1)
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)

            'Move out from the intersect point for 1/4 of an inch.
            Locate(Cap2, PtA, -(2 / 8), Cap2)
            'Locate back cap
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            'Front Cap Calculations
            'locate the front cap 1 points
            dpP0.X = (FBicep / 2) + (FBicep / 4)
            dpP0.Y = UArmLength
            dpP1.X = (Bicep / 8)
            dpP1.Y = SlvLength
            Distance = FBicep / 4 '1/4
            Locate(dpP0, dpP1, Distance, Cap4)

            'Locate the front cap
            dpP0.X = (Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            'Define points
            ''defining back points
            Cap0.X = 0 'top of sleeve is not moved.
            Cap0.Y = SlvLength
            BUArmPt.X = -(BBicep)
            BUArmPt.Y = UArmLength
            BElbowPt.X = -(BElbow)
            BElbowPt.Y = ShldElbow
            ''defining front points
            FUarmPt.X = (FBicep)
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            ' CenterBicep equals (FBicep - BBicep) / 2, which is zero when the halves match.
            ' Because Wrist is a quarter of the hem, the front wrist sits three quarters of the
            ' hem to the right of that centre.
            FWristPt.X = CenterBicep + (Wrist * 3)
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ''pivot and define points
            'calculate angle for sleeve
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0 : dpP1.Y = 0
            ' Eight inches of spread over the full sleeve length, from the top down to the wrist
            ' line, is turned into one angle. Both sides use that angle unscaled.
            DartAngle = INCHtoRAD(dpP0, dpP1, 8)

            'move out from the elbow for 3 inches

            Locate(BUArmPt, BElbowPt, 3, BackPivot)
            Locate(FUarmPt, FElbowPt, 3, FrontPivot)


            LegLength = LINELENGTH(BackPivot, BUArmPt)
            LinePt(BackPivot, BUArmPt, LegLength, DartAngle, BUArmPt)
            'BCap1
            dpP1.X = BUArmPt.X + (1 / 4)
            dpP1.Y = BUArmPt.Y

            LegLength = LINELENGTH(BackPivot, Cap1)
            LinePt(BackPivot, Cap1, LegLength, DartAngle, Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            'BCap2
            LegLength = LINELENGTH(BackPivot, Cap2)
            LinePt(BackPivot, Cap2, LegLength, DartAngle, Cap2)
            'BCap3
            LegLength = LINELENGTH(BackPivot, Cap3)
            LinePt(BackPivot, Cap3, LegLength, DartAngle, Cap3)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            ' The cap top is raised 3 inches, and both cap arcs and the notch use this height.
            ' Cap0.Y is set fresh on each call, so the raise does not build up across calls.
            Cap0.Y = Cap0.Y + 3
            dpP1.X = -(1 / 4)
            dpP1.Y = SlvLength + 3
            AddArcBP(Cap0, dpP1, Cap3) 'points relative to the origin .point infront of the elbow
            BCap3 = LENGTHOFARC(Cap0, dpP1, Cap3)

            ' Each cap length is the sum of an arc, a line and an arc.
            gdBCapLength = BCap1 + BCap2 + BCap3

            'FCap1
            dpP1.X = (1 / 4)
            dpP1.Y = SlvLength + 3
            LegLength = LINELENGTH(FrontPivot, Cap5)
            LinePt(FrontPivot, Cap5, LegLength, -DartAngle, Cap5)
            AddArcBP(Cap0, dpP1, Cap5) 'points relative to origin
            FCap1 = LENGTHOFARC(Cap0, dpP1, Cap5)
            'FCap2

            LegLength = LINELENGTH(FrontPivot, Cap4)
            LinePt(FrontPivot, Cap4, LegLength, -DartAngle, Cap4)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            'FCap3
            LegLength = LINELENGTH(FrontPivot, FUarmPt)
            LinePt(FrontPivot, FUarmPt, LegLength, -DartAngle, FUarmPt)
            dpP1.X = FUarmPt.X - (1 / 4)
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            gdFCapLength = FCap1 + FCap2 + FCap3

            'Cap 1 is the front at this point in the program.
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            'draw arms into elbow.. 
            AddLineBP(FUarmPt, FElbowPt)
            AddLineBP(FElbowPt, FWristPt)
            'the following code is placed here in case the wristpt is not in 0.
            LegLength = LINELENGTH(FElbowPt, FWristPt)

            dpP0.X = 0 : dpP0.Y = 0
            dpP1.X = -(BElbow / 2) : dpP1.Y = ShldElbow
            ' P0 lies Wrist along the line toward the dart apex. P1 and P2 are that same distance
            ' from the origin, turned by plus and minus gdRAngle.
            Locate(dpP0, dpP1, Wrist, P0)

            LinePt(dpP0, P0, Wrist, gdRAngle, P1)
            LinePt(dpP0, P0, Wrist, -gdRAngle, P2)
            'Draw back arm
            AddLineBP(BUArmPt, BElbowPt)

            'Draw back wrist

            Locate(P1, BElbowPt, LegLength, P3)

            'Draw front wrist
            dpP0.X = -(BElbow - (BElbow / 2))
            dpP0.Y = ShldElbow
            ' P3 is moved onto the line from the apex at the same distance as BElbowPt, which
            ' keeps both dart legs equal in length.
            LegLength = LINELENGTH(dpP0, BElbowPt)
            Locate(dpP0, P3, LegLength, P3)

            dpP0.X = -(BElbow - (BElbow / 2))
            dpP0.Y = ShldElbow
            'Connect the Elbow Dart lines
            DrawDartLeg(dpP0, BElbowPt)
            DrawDartLeg(dpP0, P3)

            AddLineBP(P1, P3)

            'draw dart end
            dpP1.X = P2.X + Wrist
            dpP1.Y = P2.Y
            AddArcBP(P1, P2, dpP1)
            dpP1.X = P2.X + Wrist
            dpP1.Y = P2.Y
            AddLineBP(FWristPt, dpP1)

            'draw dart centerline
            LocateMid(BElbowPt, P3, P0)
            'calculate center dart angle
            dpP0.X = -(BElbow - (BElbow / 2))
            dpP0.Y = ShldElbow
            ' P1 is reused and overwritten next. Its wrist value has already been used by the P1
            ' to P3 line and by the hem arc, so those steps must stay before this one.
            dAngle = CalcAngle(dpP0, P3, P1)
            LegLength = LINELENGTH(dpP0, P3)
            'from point p3 at elblowfrontpointdartend
            'P3 only moves in this step
            'P0.x/p0.y is dart
            '1 is eblowbackpt realign to center front leg of elbow dart

            LinePt(P3, dpP0, LegLength, Math.PI - dAngle, P1)
            'lines from top elbowpoint to this point

            FindInt(dpP0, P0, P3, P1, Int1)

            ' Int1 lies on the dart centre line, which runs from the apex through the midpoint of
            ' the opening, so both dart-end lines meet on that line.
            AddLineBP(P3, Int1)
            AddLineBP(BElbowPt, Int1)
            dpP0.X = -(BElbow - (BElbow / 2))
            dpP0.Y = ShldElbow
            'dart centerline
            DrawDartCenter(dpP0, Int1)

            dpP0.X = 0
            dpP0.Y = P2.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = SlvLength + 3
            dpP1.X = 0
            dpP1.Y = SlvLength + 3 - (1 / 4)
            DrawNotch(dpP0, dpP1)

            gdCapDiff = 0
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3

            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            DrawText(dpP0, lySleeve)

            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, modLayerConstants.colSleeve, True)

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
