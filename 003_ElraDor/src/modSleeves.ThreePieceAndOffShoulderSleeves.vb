' Drafts two sleeve patterns into the active CAD drawing, using the sleeve capline lengths, the
' cap height factor and the user's sleeve settings. One is a three-piece curved sleeve with back,
' mid and front pieces; the other is a one-piece off-shoulder sleeve. Both routines first derive
' the cap height and the back and front bicep half-widths. They then build cap guide points Cap1
' to Cap5 in a frame where X is negative toward the back and positive toward the front, the wrist
' is at Y = 0, the underarm at Y = SleeveLength and the cap top at Y = Cap + SleeveLength. Points,
' lengths and results live in shared module or global fields such as dpP0, Cap1, BCap1 and
' gdCapDiff, which are reused as scratch and overwritten step by step, so the statements must keep
' their order. Each SetLayer/SetColor pair decides which piece the following Add calls draw on.
Imports System.Math
Imports CADEngineCameo
Imports ElraDor.modGlobals
Imports ElraDor.modLayerConstants
Imports ElraDor.modStructures

Partial Module modSleeves
#Region " ** Variables - Sleeves"

#End Region

#Region "Three Piece Sleeve Module"
    ''' <summary>
    ''' Builds the three-piece sleeve. The back piece is swung about pStartArc by dAngle, and the
    ''' back and front cap lengths are summed and compared with the armhole lengths. Half the ease
    ''' difference, CapDiff, positions the mid-piece grainline and its top notch.
    ''' </summary>
    Friend Sub ThreePcCurvedSleeve()
        Dim PtE As Point2d = New Point2d
        Dim PtF As Point2d = New Point2d
        Dim pStartArc As Point2d = New Point2d
        Dim prvArc As Point2d = New Point2d

        Try
            ' Must run first, because every length below is derived from the three values this
            ' call supplies.
            GetSleeveCapline(FCapline, BCapline, CapHeight)

            '******************************************************************************
            ' Sleeve Calculations
            '******************************************************************************
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight

            ' Each bicep half-width is the horizontal leg of a right triangle whose hypotenuse is
            ' the capline and whose vertical leg is Cap. For example, BCapline 8 and Cap 6 give
            ' Sqrt(64 - 36) ≈ 5.29. A capline shorter than Cap makes Math.Sqrt return NaN, and
            ' that NaN spreads to every point below.
            BBicep = Math.Sqrt(((BCapline ^ 2) - (Cap ^ 2)))
            FBicep = Math.Sqrt(((FCapline ^ 2) - (Cap ^ 2)))
            Bicep = BBicep + FBicep
            ' Elbow is limited by the measured bicep. A drafted bicep wider than udtMeas.Bicep
            ' gives the measured value minus 1/8; otherwise Elbow is the drafted bicep minus 1/4.
            ' Here Elbow only positions PtB, while the elbow points come from SleeveElbowCir.
            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - (1 / 8)
            Else
                Elbow = Bicep - (1 / 4)
            End If

            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

            ' Cap1 uses a guide from 1/8 of BBicep inside the back underarm corner up to the cap
            ' top at -Bicep/8, with BBicep/8 passed to Locate.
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
            ' Cap2 comes from the pair PtA–PtB and the pair PtC–PtD. PtA–PtB runs from half the
            ' back bicep at the underarm to a quarter of Elbow at elbow height; PtC–PtD is the
            ' Cap1 guide. Cap2 is then moved by a negative 1/4 relative to PtA.
            FindInt(PtA, PtB, PtC, PtD, Cap2)
            Locate(Cap2, PtA, -(1 / 4), Cap2)

            ' Cap3 uses the Cap1 guide in reverse, starting at the cap top with distance Bicep/8.
            ' Cap4 and Cap5 are the front counterparts: Cap4 starts from 3/4 of FBicep at the
            ' underarm with distance FBicep/4, and Cap5 starts from the front cap top with
            ' Bicep/8.
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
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

            Wrist = udtSetting.SleeveHemCir / 2
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow

            ' Each wrist point sits 1/2 outside its elbow point, so the wrist line is
            ' SleeveElbowCir + 1 wide and lies at Y = 0.
            BWristPt.X = BElbowPt.X - 1 / 2
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            FWristPt.X = FElbowPt.X + 1 / 2
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength

            ' PtF is a third of the wrist line in from the back end, and PtE lies SleeveHemCir
            ' minus that third back from the front end. With elbow circumference 12 and hem 10,
            ' the wrist runs from X -6.5 to 6.5 and LegLength is 13. That puts PtF.X at about
            ' -2.17 and PtE.X at about 0.83, so pStartArc.X is about -0.67, raised to elbow
            ' height.
            LegLength = LINELENGTH(BWristPt, FWristPt)
            PtF.X = BWristPt.X + (LegLength / 3)
            PtF.Y = BWristPt.Y
            PtE.X = FWristPt.X - (udtSetting.SleeveHemCir - (LegLength / 3))
            PtE.Y = FWristPt.Y
            LocateMid(PtF, PtE, pStartArc)
            pStartArc.Y = BElbowPt.Y

            '**********************************************************************************
            'Calculate arcs
            '**********************************************************************************
            dAngle = CalcAngle(pStartArc, PtF, PtE)

            ' Everything drawn until the next SetLayer goes to the back piece layer lySleeve.
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)

            ' dAngle is taken at pStartArc between PtF and PtE. It is the single angle passed for
            ' every back-piece point, and each LinePt call also gets that point's own distance
            ' from pStartArc, so all back points share one pivot.
            LegLength = LINELENGTH(pStartArc, BUArmPt)
            LinePt(pStartArc, BUArmPt, LegLength, dAngle, BUArmPt)

            dpP1.X = -(BBicep - (1 / 4))
            dpP1.Y = SlvLength - Cap
            LegLength = LINELENGTH(pStartArc, dpP1)
            LinePt(pStartArc, dpP1, LegLength, dAngle, dpP1)

            LegLength = LINELENGTH(pStartArc, Cap1)
            LinePt(pStartArc, Cap1, LegLength, dAngle, Cap1)
            ' The lower back cap arc runs from the underarm through a point 1/4 inside it at
            ' cap-base height to Cap1. Its length BCap1 is the first of three back cap lengths.
            AddArcBP(BUArmPt, dpP1, Cap1)
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)


            ' dpP0 is rebuilt as Cap2.X + 0.23 before each use because it is overwritten in
            ' between. BCap2 is the straight run from Cap1 to that point, and an ease circle sits
            ' 1.0 from it toward Cap1.
            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            LegLength = LINELENGTH(pStartArc, dpP0)
            LinePt(pStartArc, dpP0, LegLength, dAngle, dpP0)
            AddLineBP(Cap1, dpP0)
            BCap2 = LINELENGTH(Cap1, dpP0)
            Locate(dpP0, Cap1, 1.0, dpEasePt)
            EaseCircleMarking(dpEasePt)
            Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)

            LegLength = LINELENGTH(pStartArc, BElbowPt)
            LinePt(pStartArc, BElbowPt, LegLength, dAngle, BElbowPt)

            LegLength = LINELENGTH(pStartArc, BWristPt)
            LinePt(pStartArc, BWristPt, LegLength, dAngle, BWristPt)

            ' LegLength is the arc length through the back underarm, elbow and wrist. prvArc is
            ' placed a third of that length along the arc from BWristPt, and the back seam arc
            ' ends there instead of at the wrist.
            LegLength = LENGTHOFARC(BUArmPt, BElbowPt, BWristPt)

            LocatePtArc(BWristPt, BElbowPt, BUArmPt, LegLength / 3, prvArc)
            AddArcBP(BUArmPt, BElbowPt, prvArc)

            dpP2.X = Cap2.X + 0.23
            dpP2.Y = Cap2.Y
            dpP1.X = dpP2.X - (1 / 4)
            dpP1.Y = dpP2.Y - 1
            LegLength = LINELENGTH(pStartArc, dpP1)
            LinePt(pStartArc, dpP1, LegLength, dAngle, dpP1)

            ' The inner edge of the back piece arcs from the Cap2 seam point, through a point 1/4
            ' across and 1 down, to pStartArc. A rectangle notch is placed 3 along that arc.
            AddArcBP(dpP0, dpP1, pStartArc)
            LocatePtArc(dpP0, dpP1, pStartArc, 3, P0)
            RectangleMarking(P0)

            ' The closing arc runs from prvArc, through a point 1 along toward Cap5, to pStartArc.
            LocatePtArc(prvArc, pStartArc, Cap5, 1, P0)
            AddArcBP(prvArc, P0, pStartArc)

            dpP2.X = BWristPt.X - 1
            dpP2.Y = BElbowPt.Y + 2
            dpP1.X = BWristPt.X - 1
            dpP1.Y = prvArc.Y + 1
            DrawGrainline(dpP2, dpP1)

            ' On the mid piece, the cap top is two arcs meeting at (0, SlvLength). One bulges 1/4
            ' toward the back to Cap3 and the other 1/4 toward the front to Cap5. Its sides reuse
            ' the unrotated Cap2 seam point and pStartArc.
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            AddLineBP(dpP0, Cap3)
            LegLength = LINELENGTH(dpP0, Cap3)
            dpP0.X = 0.0
            dpP0.Y = SlvLength
            dpP1.X = -(1 / 4)
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap3)
            ' BCap3 adds the top arc to the straight run down to the Cap2 seam point, which
            ' completes gdBCapLength = BCap1 + BCap2 + BCap3.
            BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
            gdBCapLength = BCap1 + BCap2 + BCap3


            dpP0.X = 0.0
            dpP0.Y = SlvLength
            dpP1.X = (1 / 4)
            dpP1.Y = SlvLength
            AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

            LocatePtArc(Cap5, pStartArc, prvArc, 1, P0)
            AddArcBP(Cap5, P0, pStartArc)

            dpP0.X = Cap2.X + 0.23
            dpP0.Y = Cap2.Y
            dpP1.X = dpP0.X - (1 / 4)
            dpP1.Y = dpP0.Y - 1
            AddArcBP(dpP0, dpP1, pStartArc)
            LocatePtArc(dpP0, dpP1, pStartArc, 3, P0)
            RectangleMarking(P0)


            '*************************************************************************************
            'Front Cap
            '*************************************************************************************
            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The front piece closes with prvArc, the full wrist line and the front seam arc from
            ' FUarmPt through FElbowPt to FWristPt.
            AddLineBP(prvArc, BWristPt)
            AddArcBP(Cap5, pStartArc, prvArc)
            AddLineBP(BWristPt, FWristPt)
            AddArcBP(FUarmPt, FElbowPt, FWristPt)

            AddLineBP(Cap4, Cap5)
            FCap2 = LINELENGTH(Cap4, Cap5)

            dpP1.X = FBicep - (1 / 4)
            dpP1.Y = UArmLength
            AddArcBP(Cap4, dpP1, FUarmPt)
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

            ' Front cap length mirrors the back: top arc FCap1, line FCap2 and lower arc FCap3.
            ' The filled rectangle notch sits gdFArmBot - FCap3 from Cap4 toward Cap5, which is
            ' the front armhole bottom minus its lower arc.
            gdFCapLength = FCap1 + FCap2 + FCap3

            EaseCircleMarking(Cap4)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
            FilledRectangleMarking(dpP1)


            ' gdCapDiff ends as the total cap ease (front plus back), gdBCapDiff as the back ease,
            ' and CapDiff as half of front minus back ease. In case 1 the two ease values are
            ' multiplied by dUnits, while CapDiff is computed from the unscaled lengths and so
            ' stays in drawing units for the coordinates below. Any other iUnits value leaves all
            ' three unassigned here.
            Select Case udtGlobal.iUnits
                Case 0
                    gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)

                    gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = Math.Round(((gdCapDiff - gdBCapDiff) / 2), 3)

                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1
                    gdCapDiff = ((gdFCapLength - gdFArmLength) * udtGlobal.dUnits)
                    gdBCapDiff = ((gdBCapLength - gdBArmLength) * udtGlobal.dUnits)
                    CapDiff = Math.Round((((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2), 3)
                    gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select

            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Shifting by -CapDiff moves the grainline and the top notch toward the back when the
            ' front cap carries more ease. For example, front ease 0.6 and back ease 0.4 give
            ' CapDiff 0.1, so both sit at X = -0.1.
            dpP0.X = -CapDiff
            dpP0.Y = pStartArc.Y + 2
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            DrawNotch(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, lyUCFront)
            gActiveCAD.SetColor(-1, colUCFront)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

            dpP0.X = prvArc.X + 3
            dpP0.Y = pStartArc.Y - 2
            dpP1.X = prvArc.X + 3
            dpP1.Y = 0.0
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = pStartArc.Y - 3
            gsPieceName = "Sleeve Front"
            DrawText(dpP0, lyUCFront)

            dpP0.X = -1
            dpP0.Y = SlvLength - 3
            gsPieceName = "Mid Sleeve"
            DrawText(dpP0, lyUSleeve)

            dpP0.X = Cap1.X + (1 / 2)
            dpP0.Y = Cap2.Y - 6
            gsPieceName = "Sleeve Back"
            DrawText(dpP0, lySleeve)

            ' Seams are added per layer, to all three pieces only when SeamAll is positive. The
            ' back and front pieces are then given offsets of -6 and +6 along X, and the mid piece
            ' is left as drawn.
            If udtSetting.SeamAll > 0 Then AddSeams(lySleeve, colSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)
            If udtSetting.SeamAll > 0 Then AddSeams(lyUCFront, colUCFront, True)

            dpP0.X = -6
            dpP0.Y = 0.0
            SeparatePieces(lySleeve, dpP0)

            dpP0.X = 6
            dpP0.Y = 0.0
            SeparatePieces(lyUCFront, dpP0)

        Catch ex As Exception
            ' Any exception skips the remaining steps and is passed with this method's name to
            ' GeneralError instead of being rethrown.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

#Region "Off Shoulder Sleeve Module"
    ''' <summary>
    ''' Builds a one-piece sleeve whose cap top, between the back and front armhole-bottom marks, is
    ''' widened or narrowed toward the combined front and back armhole top lengths.
    ''' </summary>
    Friend Sub OffShoulderSleeve()
        Dim dLength As Double = 0.0

        Try
            ' dLength, the target length for the cap top arc, is the front armhole top length plus
            ' the back one.
            dLength = gdFArmTop + gdBArmTop

            GetSleeveCapline(FCapline, BCapline, CapHeight)

            '******************************************************************************
            ' Sleeve Calculations
            '******************************************************************************
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapEase

            BBicep = Math.Sqrt(((BCapline ^ 2) - (Cap ^ 2)))
            FBicep = Math.Sqrt(((FCapline ^ 2) - (Cap ^ 2)))
            Bicep = BBicep + FBicep

            If Bicep > udtMeas.Bicep Then
                Elbow = udtMeas.Bicep - (1 / 8)
            Else
                Elbow = Bicep - (1 / 4)
            End If

            ' This matches the three-piece draft except that the cap adds SleeveCapEase, and the
            ' elbow splits Elbow evenly at height UArmLength/2 + 1.
            FElbow = Elbow / 2
            BElbow = Elbow / 2
            SlvLength = Cap + udtSetting.SleeveLength
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = (UArmLength / 2) + 1


            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)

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
            Locate(Cap2, PtA, -(1 / 4), Cap2)

            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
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

            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength

            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow

            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength

            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow


            dpP1.X = BUArmPt.X + (1 / 4)
            dpP1.Y = BUArmPt.Y
            BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
            ' Cap3 is moved onto the Cap1–Cap3 line at gdBArmBot - BCap1 from Cap1, so the lower
            ' back cap plus that run equals the back armhole bottom. The front repeats this with
            ' Cap5. BCap1 is measured on the same 1/4-bulged arc that is drawn later.
            Locate(Cap1, Cap3, gdBArmBot - BCap1, Cap3)


            dpP1.X = FUarmPt.X - (1 / 4)
            dpP1.Y = FUarmPt.Y
            FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
            Locate(Cap4, Cap5, gdFArmBot - FCap3, Cap5)

            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1 / 4
            ' The top arc sags 1/4 below the Cap3–Cap5 midpoint. Half of (dLength - LegLength)
            ' moves the front points right and the back points left. Both branches use the same
            ' expression, so a negative value narrows the cap. For example, dLength 10 and an arc
            ' of 9 move each side out by 0.5. The arc is not measured again after the shift.
            LegLength = LENGTHOFARC(Cap3, dpP0, Cap5)
            If dLength > LegLength Then
                Cap5.X = Cap5.X + ((dLength - LegLength) / 2)
                Cap4.X = Cap4.X + ((dLength - LegLength) / 2)
                FUarmPt.X = FUarmPt.X + ((dLength - LegLength) / 2)

                Cap3.X = Cap3.X - ((dLength - LegLength) / 2)
                Cap1.X = Cap1.X - ((dLength - LegLength) / 2)
                BUArmPt.X = BUArmPt.X - ((dLength - LegLength) / 2)
            ElseIf LegLength > dLength Then
                Cap5.X = Cap5.X + ((dLength - LegLength) / 2)
                Cap4.X = Cap4.X + ((dLength - LegLength) / 2)
                FUarmPt.X = FUarmPt.X + ((dLength - LegLength) / 2)

                Cap3.X = Cap3.X - ((dLength - LegLength) / 2)
                Cap1.X = Cap1.X - ((dLength - LegLength) / 2)
                BUArmPt.X = BUArmPt.X - ((dLength - LegLength) / 2)
            End If

            dpP1.X = BUArmPt.X + (1 / 4)
            dpP1.Y = BUArmPt.Y
            AddArcBP(BUArmPt, dpP1, Cap1)
            AddLineBP(Cap1, Cap3)
            FilledCircleMarking(Cap3)

            dpP1.X = FUarmPt.X - (1 / 4)
            dpP1.Y = FUarmPt.Y
            AddArcBP(Cap4, dpP1, FUarmPt)
            AddLineBP(Cap4, Cap5)
            FilledRectangleMarking(Cap5)

            ' P0 is recomputed after the shift, and the notch below uses it.
            LocateMid(Cap3, Cap5, P0)
            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1 / 4
            AddArcBP(Cap3, dpP0, Cap5)

            Dim dLengthCorrection As Double = 0.0
            Dim dDiff As Double = 0.0
            DrawSleeveUnderarmSeam(dLengthCorrection, dDiff)

            gdSleeveSloperYOffset = SlvLength

            ' BWristPt is not assigned in this routine, so this grainline and
            ' gdSleeveOverarmLength read its value as it stands after DrawSleeveUnderarmSeam.
            dpP0.X = 0
            dpP0.Y = BWristPt.Y + 1
            dpP1.X = 0
            dpP1.Y = Cap5.Y - 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = P0.X
            dpP0.Y = P0.Y - 1 / 4
            dpP1.X = P0.X
            dpP1.Y = P0.Y - 1 / 2
            DrawNotch(dpP0, dpP1)

            dpP0.X = -1
            dpP0.Y = Cap5.Y - 5
            gsPieceName = "Left Sleeve"
            DrawText(dpP0, lyUSleeve)

            If udtSetting.SeamAll > 0 Then AddSeams(lyUSleeve, colUSleeve, True)

            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
            gdSleeveOverarmLength = SlvLength - BWristPt.Y

            ' Only the Shoulder Cut Out style gives the piece an offset of 20 along X; other
            ' styles leave it where it was drawn.
            If udtStyleText.UStyle = "Shoulder Cut Out" Then
                dpP0.X = 20
                dpP0.Y = 0.0
                SeparatePieces(lyUSleeve, dpP0)
            End If

        Catch ex As System.Exception
            ' Any exception skips the remaining steps and is passed with this method's name to
            ' GeneralError instead of being rethrown.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
End Module
