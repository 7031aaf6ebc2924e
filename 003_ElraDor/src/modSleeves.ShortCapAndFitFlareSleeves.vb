' Drafts sleeve pattern pieces on the active CAD drawing from the module-level measurements, style
' and settings, and writes its results into shared module and global variables rather than
' returning values. The short cap and fit-and-flare sleeves share one method: the average of the
' front and back caplines times a cap-height factor gives the cap height, and Pythagoras on each
' capline gives the back and front bicep half-widths. A run of helper-computed control points
' (Cap1 to Cap5) then shapes the crown. Each routine sets its layer and colour, builds outlines
' from AddLineBP and AddArcBP calls, records cap seam lengths in gdFCapLength and gdBCapLength,
' then adds markings, the piece name and optional seams. x=0 is the sleeve centre, the back is at
' negative x and the front at positive x, and y rises to the cap top at SlvLength.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module modSleeves
	
	''' <summary>
	''' Draws a sleeve that is only a cap. The hem arc runs across the crown at Cap4's height, so no
	''' elbow or lower section is outlined even though the elbow values are computed.
	''' </summary>
	Friend Sub ShortCapSleeve()

        Try
            gbShirtSleeve = False
            FCapline = gdFArmLength + udtSetting.SleeveCapEase
            BCapline = gdBArmLength + udtSetting.SleeveCapEase
            ' The cap-height factor depends on the armhole type and is reduced by gdCapIncrement.
            ' For example, a CAP armhole with an increment of 0.1 gives 0.3.
            Select Case udtStyle.ArmholeType
                Case enArmhole.CAP
                    CapHeight = 0.4 - gdCapIncrement
                Case enArmhole.CUFF
                    CapHeight = 0.2 - gdCapIncrement
                Case Else
                    CapHeight = 0.6 - gdCapIncrement
            End Select
            ' Worked example: with both caplines 10, a factor of 0.6 and no extra cap height, Cap
            ' = 6. Each bicep half is then sqrt(100 - 36) = 8, so Bicep = 16. Each capline must
            ' exceed Cap, or Math.Sqrt returns NaN instead of throwing.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = System.Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = System.Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            ' Lowers the crown by 0.5 only after the bicep widths are fixed, so the widths use the
            ' full height (6 in the example) while the drawn top uses 5.5.
            Cap = Cap - 0.5
            '*******************************************************************
            '**************** Elbow **************************
            '*******************************************************************
            If (Bicep > udtMeas.Bicep) Then
                ' The elbow takes the smaller of two values: 1/8 less than the measured bicep when
                ' the drafted bicep is wider, otherwise 1/4 less than the drafted bicep.
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                Elbow = Bicep - 0.25
            End If
            ' Front and back each get half of the elbow circumference setting, so the elbow line
            ' is centred on x=0.
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            '*******************************************************************
            '***********Length of a short cap sleeve*************************
            '*******************************************************************
            SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
            '***********Length of the upper arm**********************************
            UArmLength = udtSetting.SleeveLength
            ' Equals (FBicep - BBicep) / 2, the midpoint of the bicep line that runs from -BBicep
            ' to +FBicep.
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            dHalfWrist = Bicep / 2
            'CENTERPOINT ff CURVE FCCC		SC109
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap1)
            'CENTERPOINT OF CURVE SCCC		SC110
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            ' Cap2 starts from the crossing of line A-B (half back bicep to a quarter elbow) with
            ' line C-D (cap top to back bicep point). It is then adjusted by -0.25 relative to
            ' PtA, with the result written back into Cap2 itself.
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            Call modCalculations.FindInt(PtA, PtB, PtC, PtD, Cap2)
            Call modCalculations.Locate(Cap2, PtA, -0.25, Cap2)
            'CENTERPOINT rr CURVE SCCC		SC111
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap3)
            'CENTERPOINT FF CURVE FCCC		SC112
            dpP0.X = (FBicep / 2) + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap4)
            'CENTERPOINT RR CURVE SCCC		SC113
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap5)
            'BACK UPPER ARM BELOW SHOULDER SLEEVE	SC118
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            'BACK ELBOW POINT	SC121
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            'FRONT UPPER ARM BELOW SHOULDER SLEEVE	SC125
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            'FRONT ELBOW POINT	SC128
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            'MIDPOINT HEM OF SLEEVE	SC132
            FWristPt.X = Cap4.X
            FWristPt.Y = Cap4.Y
            MidHem.X = 0
            ' The hem arc's middle point sits 1/2 above the ends, so the hem bows up at the
            ' centre.
            MidHem.Y = FWristPt.Y + 1 / 2
            'DRAW SIDE VIEW SKEVE LINES	SC154
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)
            'WRIST POINT BACK CONNECT WRIST LINE		SC140
            dpP0.X = 0
            dpP0.Y = FWristPt.Y
            ' The back hem end is where the Cap3-Cap1 line meets the horizontal line through
            ' FWristPt, so both hem ends share one height.
            Call modCalculations.FindInt(Cap3, Cap1, FWristPt, dpP0, BWristPt)
            Call modFunctionCalls.AddLineBP(BWristPt, Cap3)
            BCap2 = modCalculations.LINELENGTH(BWristPt, Cap3)
            'BACK LOWER CAP	ARC			SC142
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = -1 / 4
            dpP1.Y = SlvLength
            Call modFunctionCalls.AddArcBP(dpP0, dpP1, Cap3)
            BCap3 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap3)
            ' The back cap seam is the straight line plus the upper arc, matching the outline
            ' drawn from the back hem end to the top.
            gdBCapLength = BCap2 + BCap3
            ' The mark goes along the straight segment after the arc has used up part of
            ' gdBArmTop. For example, gdBArmTop 3 and an arc of 1.2 place it 1.8 from Cap3.
            Call modCalculations.Locate(Cap3, BWristPt, gdBArmTop - BCap3, P0)
            'FILLED POINT FOR THE BACK CAP CONNECT POINT	SC145
            Call modMarkings.FilledCircleMarking(P0)
            'FRONT LOWER CAP	ARC			SC148
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 1 / 4
            dpP1.Y = SlvLength
            Call modFunctionCalls.AddArcBP(dpP0, dpP1, Cap5)
            FCap1 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap5)
            ' On the front the gdFArmTop mark is located on the arc itself, and it is drawn as a
            ' rectangle, whereas the back mark is a circle.
            Call modFunctionCalls.LocatePtArc(dpP0, dpP1, Cap5, gdFArmTop, P0)
            'DRAW FILLED POINT AT POINTof arm top 		SC156a
            Call modMarkings.FilledRectangleMarking(P0)
            'ALL OF THE STRAIGHT LINES
            Call modFunctionCalls.AddLineBP(Cap4, Cap5)
            FCap2 = modCalculations.LINELENGTH(Cap4, Cap5)
            gdFCapLength = FCap1 + FCap2
            ' The three-point hem arc closes the outline between the back line end and Cap4.
            Call modFunctionCalls.AddArcBP(BWristPt, MidHem, FWristPt)
            ' CapDiff is zeroed, and the notch below is drawn at x=0.
            CapDiff = 0
            'DRAW GRAIN LINE
            dpP0.X = 0
            dpP0.Y = SlvLength - 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            Call modMarkings.DrawGrainline(dpP0, dpP1)
            'DRAW NOTCH	SC157
            dpP0.X = 0
            dpP0.Y = SlvLength
            dpP1.X = 0
            dpP1.Y = SlvLength - 1 / 4
            Call modMarkings.DrawNotch(dpP0, dpP1)
            'WRITE PIECE NAME ON SKETCH WITH GRAIN LINE SC158
            dpP0.X = -1
            dpP0.Y = SlvLength - 1
            ' The name is not passed to DrawText, so gsPieceName is set first.
            gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
            Call modText.DrawText(dpP0, lySleeve)
            ' Seams are added after every outline entity exists on the layer, and only when
            ' SeamAll is positive.
            If (udtSetting.SeamAll > 0) Then
                Call modMarkings.AddSeams(lySleeve, colSleeve, True)
            End If
        Catch ex As System.Exception
            ' Entities drawn before a failure are not removed here; the error goes to GeneralError
            ' with this method's name.
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(procName, ex)
        End Try

    End Sub
	''' <summary>
	''' Draws a half-circle band sleeve made of two concentric half circles centred at (0, sleeve
	''' length), with no cap shaping.
	''' </summary>
	Friend Sub HalfCircleSleeve()
		Dim lSleeveLength As Double
		Dim dRadius As Double
		gbShirtSleeve = False
		Try
			gActiveCAD.SetLayer(-1, lySleeve)
			gActiveCAD.SetColor(-1, colSleeve)
			' The divisor is 2π, so the radius is the combined armhole length / π, and the inner
			' half circle's length π·r equals the armhole. For example, 18.85 gives r ≈ 6.
			dRadius = (gdFArmLength + gdBArmLength) / 6.28318530717958 * 2
			' The sleeve length setting is used as it is, fractional part included.
			lSleeveLength = CDbl(udtSetting.SleeveLength)
			' Inner half circle: the start, bottom and end points give a lower half circle of
			' radius dRadius.
			dpP0.X = -dRadius
			dpP0.Y = lSleeveLength
			dpP1.X = 0
			dpP1.Y = lSleeveLength - dRadius
			dpP2.X = dRadius
			dpP2.Y = lSleeveLength
            Call modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
			'lower line
			dpP0.X = -dRadius
			dpP0.Y = lSleeveLength
            dpP1.X = -(dRadius + lSleeveLength)
			dpP1.Y = lSleeveLength
            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
			'lower line
			dpP0.X = dRadius
			dpP0.Y = lSleeveLength
            dpP1.X = dRadius + lSleeveLength
			dpP1.Y = lSleeveLength
            Call modFunctionCalls.AddLineBP(dpP0, dpP1)
            'DRAW HALF CIRCLE SLEEVE	SC4965
            dpP0.X = -(dRadius + lSleeveLength)
            dpP0.Y = lSleeveLength
            dpP1.X = 0
            dpP1.Y = -dRadius
            dpP2.X = lSleeveLength + dRadius
            dpP2.Y = lSleeveLength
            Call modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
			'WRITE PIECE NAME ON SKETCH WITH GRAIN LINE SC158
			dpP0.X = 5
            dpP0.Y = lSleeveLength - 10
            gsPieceName = "Half Circle Sleeve"
            Call modText.DrawStyleText(dpP0, lySleeve)
            If (udtSetting.SeamAll > 0) Then
                Call modMarkings.AddSeams(lySleeve, colSleeve, True)
            End If
        Catch ex As System.Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(procName, ex)
        End Try

    End Sub
	''' <summary>
	''' Drafts two pieces: a fitted upper sleeve from cap to elbow on lySleeve, and a flared lower
	''' sleeve from elbow to hem on lyUSleeve.
	''' </summary>
	Friend Sub FitFlareSleeve()
		
		Try
            gbShirtSleeve = False
            ' The caplines and cap-height factor come from GetSleeveCapline; this method sets them
            ' nowhere else before using them.
            Call GetSleeveCapline(FCapline, BCapline, CapHeight)
            ' Same cap and bicep derivation as the short cap sleeve, but without the 0.5 lowering
            ' and without the shoulder height in SlvLength.
            Cap = (((BCapline + FCapline) / 2) * CapHeight) + udtSetting.SleeveCapHeight
            BBicep = System.Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
            FBicep = System.Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
            Bicep = BBicep + FBicep
            If (Bicep > udtMeas.Bicep) Then
                'ELBOW		SC106
                Elbow = udtMeas.Bicep - 1 / 8
            Else
                'ELBOW		SC107
                Elbow = Bicep - 0.25
            End If
            FElbow = udtSetting.SleeveElbowCir / 2
            BElbow = udtSetting.SleeveElbowCir / 2
            '***********lENGTH OF A SHORT cap sleeve*************************
            SlvLength = Cap + udtSetting.SleeveLength
            '***********LENGTH OF THE UPPER ARM**********************************
            UArmLength = udtSetting.SleeveLength
            CenterBicep = -(BBicep - (Bicep / 2))
            ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
            Wrist = udtSetting.SleeveHemCir / 4
            gActiveCAD.SetLayer(-1, lySleeve)
            gActiveCAD.SetColor(-1, colSleeve)
            'CENTERPOINT ff CURVE FCCC		SC109
            dpP0.X = -(BBicep - (BBicep / 8))
            dpP0.Y = UArmLength
            dpP1.X = -(Bicep / 8)
            dpP1.Y = SlvLength
            Distance = BBicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap1)
            'CENTERPOINT OF CURVE SCCC		SC110
            PtA.X = -(BBicep - (BBicep / 2))
            PtA.Y = UArmLength
            PtB.X = -(Elbow / 4)
            PtB.Y = ShldElbow
            PtC.X = -(Bicep / 8)
            PtC.Y = SlvLength
            PtD.X = -(BBicep - (BBicep / 8))
            PtD.Y = UArmLength
            Call modCalculations.FindInt(PtA, PtB, PtC, PtD, Cap2)
            Call modCalculations.Locate(Cap2, PtA, -0.25, Cap2)
            'CENTERPOINT rr CURVE SCCC		SC111
            dpP0.X = -(Bicep / 8)
            dpP0.Y = SlvLength
            dpP1.X = -(BBicep - (BBicep / 8))
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap3)
            'CENTERPOINT FF CURVE FCCC		SC112
            dpP0.X = (FBicep / 2) + FBicep / 4
            dpP0.Y = UArmLength
            dpP1.X = Bicep / 8
            dpP1.Y = SlvLength
            Distance = FBicep / 4
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap4)
            'CENTERPOINT RR CURVE SCCC		SC113
            dpP0.X = Bicep / 8
            dpP0.Y = SlvLength
            dpP1.X = (FBicep / 2) + (FBicep / 4)
            dpP1.Y = UArmLength
            Distance = Bicep / 8
            Call modCalculations.Locate(dpP0, dpP1, Distance, Cap5)
            'BACK UPPER ARM BELOW SHOULDER SLEEVE	SC118
            BUArmPt.X = -BBicep
            BUArmPt.Y = UArmLength
            'BACK ELBOW POINT	SC121
            BElbowPt.X = -BElbow
            BElbowPt.Y = ShldElbow
            'FRONT UPPER ARM BELOW SHOULDER SLEEVE	SC125
            FUarmPt.X = FBicep
            FUarmPt.Y = UArmLength
            'FRONT ELBOW POINT	SC128
            FElbowPt.X = FElbow
            FElbowPt.Y = ShldElbow
            '****************CALCULATE CAP heights and widths
            Select Case udtStyle.ArmholeType
                Case enArmhole.FLAT, enArmhole.CAP
				'upper and lower flare
                    dpP1.X = BUArmPt.X + 1 / 4
                    dpP1.Y = BUArmPt.Y
                    Call modFunctionCalls.AddArcBP(BUArmPt, dpP1, Cap1)
                    BCap1 = modCalculations.LENGTHOFARC(BUArmPt, dpP1, Cap1)
                    Call modFunctionCalls.AddLineBP(Cap1, Cap3)
                    BCap2 = modCalculations.LINELENGTH(Cap1, Cap3)
                    ' Puts an ease mark 1.5 along the back line from Cap1.
                    Call modCalculations.Locate(Cap1, Cap3, 1.5, dpEasePt)
                    Call modMarkings.EaseCircleMarking(dpEasePt)
                    '	FILLED CIRCLE ON BACK CAP
                    Call modCalculations.Locate(Cap1, Cap3, (gdBArmBot - BCap1), P0)
                    Call modMarkings.FilledCircleMarking(P0)
                    'DRAW LOWER BACK CAP
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = -1 / 4
                    dpP1.Y = SlvLength
                    Call modFunctionCalls.AddArcBP(dpP0, dpP1, Cap3)
                    BCap3 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap3)
                    gdBCapLength = BCap1 + BCap2 + BCap3
                    'DRAW LOWER FRONT CAP
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    dpP1.X = 1 / 4
                    dpP1.Y = SlvLength
                    Call modFunctionCalls.AddArcBP(dpP0, dpP1, Cap5)
                    FCap1 = modCalculations.LENGTHOFARC(dpP0, dpP1, Cap5)
                    'ALL OF THE STRAIGHT LINES
                    Call modFunctionCalls.AddLineBP(Cap4, Cap5)
                    FCap2 = modCalculations.LINELENGTH(Cap4, Cap5)
                    ' The front mirrors the back from the top down, but the ease mark sits exactly
                    ' at Cap4.
                    Call modMarkings.EaseCircleMarking(Cap4)
                    dpP1.X = FUarmPt.X - 1 / 4
                    dpP1.Y = FUarmPt.Y
                    Call modFunctionCalls.AddArcBP(Cap4, dpP1, FUarmPt)
                    FCap3 = modCalculations.LENGTHOFARC(Cap4, dpP1, FUarmPt)
                    gdFCapLength = FCap1 + FCap2 + FCap3
                    '	FILLED   RECTAGLE ON FRONT CAP
                    Call modCalculations.Locate(Cap4, Cap5, (gdFArmBot - FCap3), dpP1)
                    Call modMarkings.FilledRectangleMarking(dpP1)
                ' A cuff armhole uses one arc over the whole crown. Its full length is counted as
                ' front cap and the back length is set to zero.
                Case enArmhole.CUFF
				'cap sleeve
                    dpP0.X = 0
                    dpP0.Y = SlvLength
                    Call modFunctionCalls.AddArcBP(BUArmPt, dpP0, FUarmPt)
                    gdFCapLength = modCalculations.LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
                    gdBCapLength = 0
            End Select
            'ALL OF THE STRAIGHT LINES
            Call modFunctionCalls.AddLineBP(BUArmPt, BElbowPt)
            Call modFunctionCalls.AddLineBP(FUarmPt, FElbowPt)
            Call modFunctionCalls.AddLineBP(BElbowPt, FElbowPt)
            ' Compares cap seam lengths with the armhole lengths. In inches, front 9.6 against 9.0
            ' and back 10.0 against 9.8 give 0.6 and 0.2, CapDiff 0.2 and a total of 0.8. Other
            ' iUnits values update nothing.
            Select Case udtGlobal.iUnits
                Case 0 'INCHES
                    gdCapDiff = System.Math.Round(gdFCapLength - gdFArmLength, 2)
                    gdBCapDiff = System.Math.Round(gdBCapLength - gdBArmLength, 2)
                    CapDiff = System.Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
                    gdCapDiff = gdCapDiff + gdBCapDiff
                Case 1 'CM
                    gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
                    gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
                    ' In the centimetre branch the two diffs are scaled by dUnits, but CapDiff is
                    ' taken from unscaled lengths because it is used as a drawing x offset.
                    CapDiff = System.Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2, 3)
                    gdCapDiff = System.Math.Round(gdCapDiff + gdBCapDiff, 2)
            End Select
            ' A cuff cap has no front/back split, so the notch stays centred and no total
            ' difference is reported.
            If (udtStyle.ArmholeType = enArmhole.CUFF) Then
                CapDiff = 0 'FRONT CAP DIFFERENCE	SC117
                gdCapDiff = 0 'TOTAL CAP DIFFERENCE	SC117
            End If
            'DRAW GRAIN LINE
            dpP0.X = 0
            dpP0.Y = FElbowPt.Y + 1
            dpP1.X = 0
            dpP1.Y = SlvLength - 2
            Call modMarkings.DrawGrainline(dpP0, dpP1)
            'DRAW NOTCH	SC116
            dpP0.X = -CapDiff
            dpP0.Y = SlvLength
            dpP1.X = -CapDiff
            dpP1.Y = SlvLength - 1 / 4
            Call modMarkings.DrawNotch(dpP0, dpP1)
            'WRITE PIECE NAME ON SKETCH WITH GRAIN LINE SC158
            dpP0.X = -1
            dpP0.Y = (SlvLength - 3)
            gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
            Call modText.DrawText(dpP0, lySleeve)
            If (udtSetting.SeamAll > 0) Then
                Call modMarkings.AddSeams(lySleeve, colSleeve, True)
            End If
            ' Everything from here on belongs to the lower piece, so the layer and colour switch
            ' before any further drawing.
            gActiveCAD.SetLayer(-1, lyUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)
            CenterBicep = -(BBicep - (Bicep / 2))
            Wrist = Bicep / 2
            BWristPt.X = CenterBicep - Wrist
            BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            FWristPt.X = CenterBicep + Wrist
            FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' An ARC hem widens the elbow line by SleeveGathers times its own width, split between
            ' the two ends. For example, a width of 10 and gathers of 0.5 move each end out 2.5,
            ' giving 15.
            Select Case udtStyle.SleeveHemShape
                Case enSleeveHemShape.ARC 'ARC HEM
                    LegLength = modCalculations.LINELENGTH(BElbowPt, FElbowPt)
                    dpP0.X = BElbowPt.X - LegLength * udtSetting.SleeveGathers / 2
                    dpP1.X = FElbowPt.X + LegLength * udtSetting.SleeveGathers / 2
                    BElbowPt.X = dpP0.X
                    FElbowPt.X = dpP1.X
            End Select
            Call modFunctionCalls.AddLineBP(BElbowPt, FElbowPt)
            dpP0.X = 0
            dpP0.Y = 2
            dpP1.X = 0
            dpP1.Y = SlvLength
            ' The flare setting becomes an angle measured against a vertical reference line at
            ' x=0.
            dAngle = modCalculations.INCHtoRAD(dpP0, dpP1, udtSetting.SleeveFlare)
            dpP1.X = FElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            ' Each side's length is the vertical drop from its elbow point to the hem height
            ' BUArmPt.Y - SleeveLength, which is zero because BUArmPt.Y is the sleeve length.
            LegLength = modCalculations.LINELENGTH(FElbowPt, dpP1)
            Call modCalculations.LinePt(FElbowPt, dpP1, LegLength, dAngle, FWristPt)
            Call modFunctionCalls.AddLineBP(FElbowPt, FWristPt)
            dpP1.X = BElbowPt.X
            dpP1.Y = BUArmPt.Y - udtSetting.SleeveLength
            LegLength = modCalculations.LINELENGTH(BElbowPt, dpP1)
            ' The back side uses -dAngle so that the two sides flare out symmetrically from the
            ' elbow.
            Call modCalculations.LinePt(BElbowPt, dpP1, LegLength, -dAngle, BWristPt)
            Call modFunctionCalls.AddLineBP(BElbowPt, BWristPt)
            dpP1.X = 0
            dpP1.Y = FWristPt.Y - 1 / 4
            ' The hem arc dips 1/4 below the hem ends at the centre.
            Call modFunctionCalls.AddArcBP(FWristPt, dpP1, BWristPt)
            ' The cap-top offset and the bicep width, which equals Bicep since both bicep points
            ' share one y, are stored in globals.
            gdSleeveSloperYOffset = SlvLength
            gdBicepWidth = modCalculations.LINELENGTH(BUArmPt, FUarmPt)
            'DRAW LINE down center of sleeve
            dpP0.X = 0
            dpP0.Y = FElbowPt.Y - 1
            dpP1.X = 0
            dpP1.Y = FWristPt.Y + 1
            Call modMarkings.DrawGrainline(dpP0, dpP1)
            ' The same centre line carries both the straight grain line and a bias line at
            ' -gd45Angle.
            Call modMarkings.DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
            'WRITE PIECE NAME ON SKETCH WITH BIAS GRAIN LINE
            dpP0.X = -1
            dpP0.Y = FWristPt.Y + 3
            gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
            Call modText.DrawText(dpP0, lyUSleeve)
            If (udtSetting.SeamAll > 0) Then
                Call modMarkings.AddSeams(lyUSleeve, colUSleeve, True)
            End If
            dpP0.X = 0
            dpP0.Y = -4
            ' Called last, after every lower-piece entity including seams is on lyUSleeve. It
            ' receives that layer and the point (0, -4).
            Call modMarkings.SeparatePieces(lyUSleeve, dpP0)
        Catch ex As System.Exception
            ' Drawing already done on either layer stays in place; only the error is reported.
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(procName, ex)
        End Try

    End Sub
End Module
