Partial Module modSleeves

    'VARIABLE DECLARATION
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' These are module-level, so both Subs share them and values persist between calls. A value
    ''' read before it is set in a call holds what the last call left.
    ''' </summary>
    Dim Ph0 As Point2d = Nothing
    Dim Ph1 As Point2d = Nothing
    Dim Ph2 As Point2d = Nothing
    Dim Ph3 As Point2d = Nothing
    Dim Ph4 As Point2d = Nothing

    Dim dHalfWrist As Double = Nothing

    Dim TopCap As Point2d = Nothing

    Dim BUArmLength As Double = Nothing

    Dim MidWrist As Point2d = Nothing

    Dim FCapInt As Point2d = Nothing
    Dim BCapInt As Point2d = Nothing
    Dim BCapUnderInt As Point2d = Nothing
    Dim FElbowUnderInt As Point2d = Nothing
    Dim BElbowUnderInt As Point2d = Nothing
    Dim FWristUnderInt As Point2d = Nothing
    Dim BWristUnderInt As Point2d = Nothing
    Dim BUarmLength1 As Double = Nothing
    Dim BUarmLength2 As Double = Nothing

    Dim MidBBicep As Point2d = Nothing
    Dim MidFBicep As Point2d = Nothing
    Dim MidBElbow As Point2d = Nothing
    Dim MidFElbow As Point2d = Nothing
    Dim TopNotch As Point2d = Nothing

    Dim UpperBCap1 As Double = Nothing
    Dim UpperBCap2 As Double = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim dpEasePt As Point2d = Nothing
    Dim ScalePoint As Point2d = Nothing
    Dim Pivot1 As Point2d = Nothing
    Dim Pivot2 As Point2d = Nothing
    Dim Pivot3 As Point2d = Nothing
    Dim DartPoint As Point2d = Nothing
    Dim DartBottom As Point2d = Nothing

    Dim FUarmPt As Point2d = Nothing
    Dim BUArmPt As Point2d = Nothing
    Dim FElbowPt As Point2d = Nothing
    Dim BElbowPt As Point2d = Nothing
    Dim FWristPt As Point2d = Nothing
    Dim BWristPt As Point2d = Nothing
    Dim MidHem As Point2d = Nothing
    Dim Cap0 As Point2d = Nothing
    Dim BCap1 As Double = Nothing
    Dim BCap2 As Double = Nothing
    Dim BCap3 As Double = Nothing
    Dim FCap1 As Double = Nothing
    Dim FCap2 As Double = Nothing
    Dim FCap3 As Double = Nothing

    Dim UArmLength As Double = Nothing
    Dim CapLength As Double = Nothing
    Dim ArmLength As Double = Nothing
    Dim CapDiff As Double = Nothing
    Dim FVOffset As Double = Nothing
    Dim dAngle As Double = Nothing
    Dim SlvLength As Double = Nothing
    Dim BCapline As Double = Nothing
    Dim FCapline As Double = Nothing
    Dim FBicep As Double = Nothing
    Dim BBicep As Double = Nothing
    Dim Bicep As Double = Nothing
    Dim Cap As Double = Nothing
    Dim BElbow As Double = Nothing
    Dim FElbow As Double = Nothing
    Dim Wrist As Double = Nothing
    Dim ShldElbow As Double = Nothing
    Dim CenterBicep As Double = Nothing
    Dim Elbow As Double = Nothing
    Dim PtB As Point2d = Nothing
    Dim PtD As Point2d = Nothing
    Dim PtC As Point2d = Nothing
    Dim Cap1 As Point2d = Nothing
    Dim Cap2 As Point2d = Nothing
    Dim Cap3 As Point2d = Nothing
    Dim Cap4 As Point2d = Nothing
    Dim Cap5 As Point2d = Nothing
    Dim Cap6 As Point2d = Nothing
    Dim Int1 As Point2d = Nothing
    Dim Int2 As Point2d = Nothing

    Dim Gathers As Double = Nothing
    Dim GAmount As Double = Nothing

    Dim CapHeight As Double = Nothing
    Dim DartAngle As Double = Nothing
    Dim LegLength As Double = Nothing
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim P3 As Point2d = Nothing
    Dim P4 As Point2d = Nothing
    Dim P5 As Point2d = Nothing
    Dim P6 As Point2d = Nothing
    Dim P7 As Point2d = Nothing

    Friend Sub FittedSleeve()
        'PURPOSE: Draw a Fitted Type Sleeve based on specifications within the program.
        'INPUT: Measurements and garmet Specifications

        Try
            'FIND MEASUREMENTS
            GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Cap is the height of the cap above the underarm line. A result of 4 or less marks a
            ' shirt sleeve.
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight '(Printer's Armhole Spec)
            If Cap <= 4 Then
                gbShirtSleeve = True
            Else
                gbShirtSleeve = False
            End If
            ' If Cap exceeds BCapline, Math.Sqrt gets a negative and returns NaN instead of
            ' throwing, so the Catch never sees it and NaN flows into every point built from
            ' BBicep. Example: BCapline = 9, FCapline = 9, CapHeight = 0.5 and SleeveCapHeight = 0
            ' give Cap = 4.5 and BBicep = Sqrt(81 - 20.25), about 7.79.
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2) '(Back 1/2 of Bicep) - leave half bicep easing at back armhole
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2) '(Front 1/2 of Bicep)
            Bicep = BBicep + FBicep '(Full Bicep Measurement)
            ' Example: a computed Bicep of 15.6 against a measured 14 gives Elbow = 13.875.
            ' Otherwise the computed Bicep less 1/4 is used.
            If Bicep > udtMeas.Bicep Then
                Elbow = (udtMeas.Bicep) - 1 / 8
            Else
                Elbow = (Bicep) - 1 / 4 '(Narrowest Part of Arm)
            End If
            FElbow = udtSetting.SleeveElbowCir / 2 '(Front Elbow 1/2 of Gather Sleeve Measurement)
            BElbow = udtSetting.SleeveElbowCir / 2 '(Back Elbow 1/2 of Gather Sleeve Measurement)
            ' X is negative on the back half and positive on the front. Y = UArmLength is the
            ' underarm line, and SlvLength is the cap top at X = 0.
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - Bicep / 2)
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            'START DRAWING CAP & FRONT SIDE OF SLEEVE

            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            'find back armscythe break point
            dpP0.X = -(BBicep - BBicep / 8)
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            ' Cap1 sits BBicep/8 from the back three-quarter point along the line up to the cap
            ' top. Cap3 lies on the same line, Bicep/8 from the top. Cap4 and Cap5 mirror this on
            ' the front.
            Locate(dpP0, dpP1, Distance, Cap1) 'Back Arm Scythe Break Point

            PtA.X = -(BBicep - BBicep / 2)
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - BBicep / 8)
            PtD.Y = UArmLength
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            ' Cap2 is both input and output here, so this step must follow FindInt.
            Locate(Cap2, PtA, -1 / 4, Cap2) 'BACK CURVE OF SLEEVCAP INTE

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3) 'Find int. of sleeve cap and under armsythe break point

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength  'LOCATE BACK UNDERARM POINT
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow 'back unrderarm elbow point
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow 'front underarm elbow point

            If giGarmentType = gtSloper Then DrawMarkings(FUarmPt, BUArmPt)


            'Capline Between Armscythe and Cap1
            Select Case udtStyle.ArmholeType
                Case 1, 2

                    '*** Capline Between CenterCap Seam and Arm Circle
                    dpP1.X = BUArmPt.X + 1 / 4
                    dpP1.Y = BUArmPt.Y
                    AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1) 'find length of arc between UC1 and armscythe point

                    '*** Capline Between Cap Seams - Excludes Bicep Drop
                    AddLineBP(Cap1, Cap3)
                    BCap2 = LINELENGTH(Cap1, Cap3) 'find length of straight line between cap seam 1 and caps seam 2

                    '*** Ease Marking
                    Locate(Cap1, Cap3, 1.5, dpEasePt)
                    EaseCircleMarking(dpEasePt)

                    '*** Arm Break Point Marking
                    Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
                    FilledCircleMarking(P0)

                    '*** Capline Between Cap Seam and Notch
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -1 / 4
                    dpP1.Y = SlvLength 'notch for joining of back cap and center cap
                    AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) 'find length of arc between Center cap seam(slevelength,0) and back cap seam

                    '*** Back Cap Height
                    gdBCapLength = BCap1 + BCap2 + BCap3



                    '*** Capline Between Cap Seam and Arm Circle for Front
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 1 / 4
                    dpP1.Y = SlvLength
                    AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5) 'find length of arc between UC1 and armscythe point

                    '*** Capline Between Cap Seams - Excludes Bicep Drop
                    AddLineBP(Cap4, Cap5)
                    FCap2 = LINELENGTH(Cap4, Cap5) 'find length of straight line between cap seam 1 and caps seam 2

                    '*** Ease Marking
                    EaseCircleMarking(Cap4)

                    '*** Arm Break Point Marking
                    dpP1.X = FUarmPt.X - 1 / 4
                    dpP1.Y = FUarmPt.Y
                    AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    ' Same rule for the front, measured from Cap4, with FCap3 as the arc from Cap4
                    ' to the underarm.
                    Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
                    FilledRectangleMarking(dpP1)
                Case 3
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
            End Select

            DrawSleeveUnderarmSeam(SlvLength, 0)

            '*** Compare Arm Circles to Cap Lines
            Select Case udtGlobal.iUnits
                Case 0 'MetricUnits
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1 'EnglishUnits
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3)
                    gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select

            ' This must follow the comparison. With gdBCapLength = 0, the back difference would be
            ' the whole back armhole, so type 3 sets CapDiff and gdCapDiff to 0 and the notch sits
            ' at the centre.
            If udtStyle.ArmholeType = 3 Then
                CapDiff = 0
                gdCapDiff = 0
            End If

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            If udtStyle.SleeveDetachable = True Then
                '*** Grainline Marking
                dpP0.X = 0
                dpP0.Y = SlvLength - 2
                dpP1.X = 0
                ' The detachable grainline stops at the short-sleeve length below the 2 offset.
                dpP1.Y = SlvLength - (udtDefault.SleeveShortLen + 2)
                DrawGrainline(dpP0, dpP1)
            Else
                '*** Grainline Marking
                dpP0.X = 0
                dpP0.Y = SlvLength - 2
                dpP1.X = 0
                dpP1.Y = BWristPt.Y + 1
                DrawGrainline(dpP0, dpP1)
            End If

            '*** Cap Notch Marking
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)

            'INSERT TEXT
            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            ' DrawText takes no name, so gsPieceName must be set before each call.
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"

            DrawText(dpP0, lySleeve)

            'ADD SEAMS
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)

            If udtStyle.SleeveDetachable = True Then
                'ADD TEXT
                dpP0.X = -1
                dpP0.Y = FWristPt.Y + 4
                gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
                DrawText(dpP0, lySleeveShort)

                'ADD SEAMS
                If udtSetting.SeamAll > 0 Then AddSeams(lySleeveShort, colSleeveShort, True)

                '*** Separate the Pieces
                dpP0.X = 0
                dpP0.Y = -5
                ' Layer 126 is separated with an offset of (0, -5).
                SeparatePieces(lySleeveShort, dpP0)
            End If

        Catch excError As Exception
            '*** ERROR:	General Purpose Error (Dimensions)
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, excError)
        End Try

    End Sub

    Friend Sub LanternSleeve()
        'PURPOSE: Draw either a Slit Two Piece or a Smocked Upper Sleeve Style Lantern Sleeve
        'based on specifications within the program.
        'INPUT: Measurements and Garment Specifications.

        Dim FWristLen As Double = Nothing
        Dim BWristLen As Double = Nothing
        Dim Cap6 As Point2d = Nothing
        Dim Cap7 As Point2d = Nothing

        Try
            ' A lantern sleeve is never treated as a shirt sleeve, whatever its cap height.
            gbShirtSleeve = False
            'FIND MEASUREMENTS
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase

            Select Case udtStyle.ArmholeType
                Case 1
                    ' CapHeight is module-level, so it keeps its previous value when ArmholeType
                    ' is not 1, 2 or 3. gdCapIncrement is subtracted from each ratio alike.
                    CapHeight = 0.6 - gdCapIncrement
                Case 2
                    CapHeight = 0.5 - gdCapIncrement
                Case 3
                    CapHeight = 0.3 - gdCapIncrement
            End Select
            Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight '(Printer's Armhole Spec)
            BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2) '(Back 1/2 of Bicep) - leave half bicep easing at back armhole
            FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2) '(Front 1/2 of Bicep)
            Bicep = BBicep + FBicep '(Full Bicep Measurement)
            If Bicep > udtMeas.Bicep Then
                Elbow = (udtMeas.Bicep) - 1 / 8
            Else
                Elbow = (Bicep) - 1 / 4 '(Narrowest Part of Arm)
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength

            UArmLength = udtSetting.SleeveLength
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            'START DRAWING
            '*** Find the Cap Points for the Back of the Sleeve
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
            Locate(Cap2, PtA, -1 / 4, Cap2)

            dpP0.X = -(Bicep / 8)     '**  HOLD POINT
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - BBicep / 8)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap3)

            dpP0.X = FBicep / 2 + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Locate(dpP0, dpP1, Distance, Cap4)

            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = FBicep / 2 + FBicep / 4
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Locate(dpP0, dpP1, Distance, Cap5)

            Cap0.X = 0
            Cap0.Y = SlvLength

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength  'LOCATE BACK UNDERARM POINT
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow 'back unrderarm elbow point
            BWristPt.X = -BBicep
            BWristPt.Y = (BUArmPt.Y - udtSetting.SleeveLength)

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow 'front underarm elbow point
            FWristPt.X = FBicep
            FWristPt.Y = (BUArmPt.Y - udtSetting.SleeveLength)

            'START DRAWING THE PATTERN
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            '*** Calibrate the Sleeve Pieces
            dpP0.X = Cap2.X
            dpP0.Y = 0
            ' dpP0 sits straight below Cap2 on the Y = 0 line. The resulting DartAngle is the unit
            ' that every rotation below scales.
            DartAngle = INCHtoRAD(Cap2, dpP0, 2)
            LegLength = LINELENGTH(Cap2, BUArmPt)
            ' Back points turn about Cap2 by negative multiples of DartAngle, and front points
            ' turn by positive ones, so the cap spreads in mirror image. BUArmPt and Cap1 are
            ' turned about Cap2 before Cap2 itself moves at 468. dpP1 at 459 is taken from the
            ' already turned BUArmPt.
            LinePt(Cap2, BUArmPt, LegLength, -(DartAngle * 2.5), BUArmPt)

            '*** Add an Arc Between Cap2 and Cap3
            dpP1.X = BUArmPt.X + 1 / 4
            dpP1.Y = BUArmPt.Y
            LegLength = LINELENGTH(Cap2, Cap1)
            LinePt(Cap2, Cap1, LegLength, -(DartAngle * 2.5), Cap1)
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

            '*** Add an Arc Between Cap Side Seam and Center Seam
            LegLength = LINELENGTH(Cap3, Cap2)
            ' Cap2 and Cap3 turn by 1.5 times the angle rather than 2.5. Cap2 moves here, so
            ' BWristPt at 497 pivots on the new Cap2, not the one used for BUArmPt and Cap1.
            LinePt(Cap3, Cap2, LegLength, -(DartAngle * 1.5), Cap2)
            LegLength = LINELENGTH(Cap3, Cap0)
            ' LegLength is measured from Cap3 to Cap0, and Cap3 turns about Cap0, the cap centre
            ' at (0, SlvLength).
            LinePt(Cap0, Cap3, LegLength, -(DartAngle * 1.5), Cap3)
            AddLineBP(Cap1, Cap3)
            BCap2 = LINELENGTH(Cap1, Cap3)

            '*** Ease Marking
            Locate(Cap1, Cap3, 1.5, dpEasePt)
            EaseCircleMarking(dpEasePt)

            '*** Arm Break Point Marking
            Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
            FilledCircleMarking(P0)

            '*** Capline between Cap Seam and Notch
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)

            '*** Cap Length
            gdBCapLength = BCap1 + BCap2 + BCap3

            '*** Determine the Rotation of the Cap Points for the Front of the Sleeve
            Locate(FWristPt, FUarmPt, 6, FWristPt)
            Locate(BWristPt, BUArmPt, 6, BWristPt)
            LegLength = LINELENGTH(Cap2, BWristPt)
            LinePt(Cap2, BWristPt, LegLength, -(DartAngle * 2.5), BWristPt)
            AddLineBP(BUArmPt, BWristPt)
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 1 / 4
            dpP1.Y = SlvLength
            LegLength = LINELENGTH(Cap0, Cap5)
            LinePt(Cap0, Cap5, LegLength, (DartAngle * 2.5), Cap5)
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
            LegLength = LINELENGTH(Cap4, FUarmPt)
            LinePt(Cap4, FUarmPt, LegLength, (DartAngle * 2.5), FUarmPt)
            dpP1.X = FUarmPt.X - 1 / 4
            dpP1.Y = FUarmPt.Y
            LegLength = LINELENGTH(Cap5, Cap4)
            LinePt(Cap5, Cap4, LegLength, (DartAngle * 2.5), Cap4)
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)
            gdFCapLength = FCap1 + FCap2 + FCap3

            '*** Ease Marking
            EaseCircleMarking(Cap4)

            '*** Locate the Front Arm Break Point
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)

            '*** Add the Lines for the Front of the Sleeve
            LegLength = LINELENGTH(Cap5, FWristPt)
            LinePt(Cap5, FWristPt, LegLength, (DartAngle * 2.5), FWristPt)
            AddLineBP(FUarmPt, FWristPt)

            '*** Locate the Fold Line
            dpP0.X = FWristPt.X - 1 / 4
            dpP0.Y = FWristPt.Y
            dpP1.X = 0
            ' BUArmPt was turned at 456, so this fold point moves with the rotation. Before it,
            ' BUArmPt.Y equals SleeveLength and the point would sit at Y = 5.75.
            dpP1.Y = BUArmPt.Y - (udtSetting.SleeveLength - 5.75)
            AddArcBP(FWristPt, dpP0, dpP1)
            ' FWristLen and BWristLen hold the lower edge of the upper piece. The lower piece's
            ' top arc is laid out to these lengths at 590 and 596 so the two edges can be joined.
            FWristLen = LENGTHOFARC(FWristPt, dpP0, dpP1)

            dpP0.X = BWristPt.X + 1 / 4
            dpP0.Y = BWristPt.Y - 1 / 10
            dpP1.X = 0
            dpP1.Y = BUArmPt.Y - (udtSetting.SleeveLength - 5.75)
            AddArcBP(BWristPt, dpP0, dpP1)
            BWristLen = LENGTHOFARC(BWristPt, dpP0, dpP1)

            '*** Compare Arm Circles to Cap Lines
            Select Case udtGlobal.iUnits
                Case 0 'MetricUnits
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1 'EnglishUnits
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3)
                    gdCapDiff = Math.Round((gdCapDiff + gdBCapDiff), 2)
            End Select

            '*** Add a Grainline Marking
            dpP0.X = 0
            dpP0.Y = (SlvLength - 2)
            dpP1.X = 0
            dpP1.Y = (BWristPt.Y + 1)
            DrawGrainline(dpP0, dpP1)

            '*** Notch Marking
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4 'bottom notch for cap joining
            DrawNotch(dpP0, dpP1)

            '*** Add a Text Marking 
            dpP0.X = -2
            dpP0.Y = SlvLength - 3
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
            DrawText(dpP0, lySleeve)

            '****** START DRAWING LOWER SLEEVE *******
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            Cap6.X = -((udtSetting.SleeveHemCir / 2) + 6)
            Cap6.Y = 0
            dpP1.X = -1 / 4
            dpP1.Y = 8
            dpP2.X = 0
            dpP2.Y = 8
            ' Cap6 starts at half the hem width plus 6 to the left and is placed on the arc from
            ' (0, 8) using BWristLen. Example: SleeveHemCir = 12 puts the hem ends at X = -6 and 6
            ' and the start points at X = -12 and 12.
            LocatePtArc(dpP2, dpP1, Cap6, BWristLen, Cap6)

            Cap7.X = ((udtSetting.SleeveHemCir / 2) + 6)
            Cap7.Y = 0
            dpP1.X = 1 / 4
            dpP1.Y = 8
            LocatePtArc(dpP2, dpP1, Cap7, FWristLen, Cap7)
            AddArcBP(Cap6, dpP2, Cap7)


            dpP0.X = -(udtSetting.SleeveHemCir / 2)
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = 2
            dpP2.X = (udtSetting.SleeveHemCir / 2)
            dpP2.Y = 0
            ' The hem edge curves up to Y = 2 at the centre. The grainline at 622 runs from the
            ' top centre at Y = 8 down to that peak.
            AddArcBP(dpP0, dpP1, dpP2)


            dpP0.X = -(udtSetting.SleeveHemCir / 2)
            dpP0.Y = 0
            AddLineBP(Cap6, dpP0)
            dpP0.X = ((udtSetting.SleeveHemCir / 2))
            dpP0.Y = 0
            AddLineBP(Cap7, dpP0)


            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            '*** Add a Grainline Marking - LOWER SLEEVE
            dpP0.X = 0
            dpP0.Y = 8
            dpP1.X = 0
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            'INSERT TEXT FOR LOWER SLEEVE
            dpP0.X = -2
            dpP0.Y = 4
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"

            DrawText(dpP0, lyUSleeve)


            'ADD SEAMS
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)

            dpP0.X = 0
            dpP0.Y = -6
            SeparatePieces(lyUSleeve, dpP0)

        Catch excError As Exception
            '*** ERROR:	General Purpose Error (Dimensions)
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, excError)
        End Try
    End Sub

End Module
