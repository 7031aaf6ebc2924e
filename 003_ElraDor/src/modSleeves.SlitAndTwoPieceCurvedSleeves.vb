' Drafts two sleeve patterns into the active CAD drawing from module-level measurements and
' settings: a one-piece sleeve split by a curved center slit, and a two-piece sleeve with a curved
' seam. Both routines first derive cap height and the back and front bicep half-widths from the
' armhole caplines. They then compute the cap construction points Cap1 to Cap5 before drawing.
' Back geometry lies at negative X and front at positive X, with the hem at Y 0, the underarm line
' at the sleeve length and the cap top at SlvLength. Each routine writes cap lengths, bicep width
' and offsets to module-level globals, draws on lySleeve and lyUSleeve, then adds seams and
' separates the pieces.
Option Strict Off
Option Explicit On

Partial Module modSleeves
	''' <summary>
	''' Builds the one-piece slit sleeve, with the back half on lySleeve and the front half on
	''' lyUSleeve, each bounded at X 0 by a slit curve. An exception goes to GeneralError, and
	''' anything drawn before it stays in the drawing.
	''' </summary>
	Friend Sub SlitSleeve()
		Dim dLen1 As Double = 0.0, dLen2 As Double = 0.0
		Try
			' FCapline, BCapline and CapHeight feed every width below, so this call must come
			' first.
			GetSleeveCapline(FCapline, BCapline, CapHeight)

			' Example: caplines of 8 and 8, CapHeight 0.6 and no added cap height give Cap = 8 *
			' 0.6 = 4.8.
			Cap = (BCapline + FCapline) / 2.0 * CapHeight + udtSetting.SleeveCapHeight	'Sleeve Height for Cap
			' A cap of 4 or less sets the global shirt-sleeve flag; the 4.8 example sets it False.
			If Cap <= 4.0 Then
				gbShirtSleeve = True
			Else
				gbShirtSleeve = False
			End If
			' Each half-width is the horizontal leg of a right triangle with the capline as
			' hypotenuse and Cap as height: sqrt(64 - 23.04) = 6.4, so Bicep is 12.8. A real width
			' needs each capline to be at least Cap.
			BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			Bicep = BBicep + FBicep
			' Elbow only sets PtB.X below: the measured bicep less 0.125 when the drafted bicep
			' exceeds it, otherwise the drafted bicep less 0.25.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			FElbow = udtSetting.SleeveElbowCir / 2.0
			BElbow = udtSetting.SleeveElbowCir / 2.0
			SlvLength = Cap + udtSetting.SleeveLength
			UArmLength = udtSetting.SleeveLength
			CenterBicep = -(BBicep - (Bicep / 2.0))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

			' Wrist is half the smaller of Bicep and the hem circumference.
			If Bicep > udtSetting.SleeveHemCir Then
				Wrist = udtSetting.SleeveHemCir / 2.0
			Else
				Wrist = Bicep / 2.0
			End If

			' Cap1 comes from Locate on the line from seven eighths of the back width on the
			' underarm line to the point Bicep/8 back of center at the cap top, with distance
			' BBicep/8. Cap3, Cap4 and Cap5 follow the same pattern with other end points and
			' distances.
			dpP0.X = -(BBicep - (BBicep / 8.0))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8.0)
			dpP1.Y = SlvLength
			Distance = (BBicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap1)

			PtA.X = -(BBicep - (BBicep / 2.0))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4.0)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8.0)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8.0))
			PtD.Y = UArmLength
			' Cap2 comes from FindInt on line A-B (mid back width to the elbow-level point) and
			' line C-D, then is moved by Locate with -0.25 relative to PtA.
			FindInt(PtA, PtB, PtC, PtD, Cap2)
			Locate(Cap2, PtA, -0.25, Cap2)

			dpP0.X = -(Bicep / 8.0)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8.0))
			dpP1.Y = UArmLength
			Distance = (Bicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap3)

			dpP0.X = (FBicep / 2.0) + (FBicep / 4.0)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8.0)
			dpP1.Y = SlvLength
			Distance = (FBicep / 4.0)
			Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.X = (Bicep / 8.0)
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2.0) + (FBicep / 4.0)
			dpP1.Y = UArmLength
			Distance = (Bicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap5)
			' Wrist Y is the underarm Y minus the sleeve length, which puts the hem at Y 0.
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
			' ArmholeType 3 draws the back cap as one arc from the cap top to the back underarm
			' and sets the back cap length to 0. Other types sum an arc, two lines and a top arc
			' into gdBCapLength.
			Select Case udtStyle.ArmholeType
				Case Is = 3
					dpP0.X = 0.0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, BUArmPt)
					gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt)
					gdBCapLength = 0.0
				Case Else
					dpP1.X = -(BBicep - 0.25)
					dpP1.Y = BUArmPt.Y
					AddArcBP(BUArmPt, dpP1, Cap1)
					BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
					' The line ends 0.23 right of Cap2; the next line starts at the same shifted
					' point so the segments join.
					dpP0.X = Cap2.X + 0.23
					dpP0.Y = Cap2.Y
					AddLineBP(Cap1, dpP0)
					BCap2 = LINELENGTH(Cap1, dpP0)
					Locate(Cap1, Cap3, 1.5, dpEasePt)
					EaseCircleMarking(dpEasePt)
					' The marking sits gdBArmBot less the arc already used past Cap1, so its
					' distance along the cap from the underarm matches gdBArmBot. Example: 3.0 and
					' 2.2 give 0.8 past Cap1.
					Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
					FilledCircleMarking(P0)
					dpP0.X = Cap2.X + 0.23
					dpP0.Y = Cap2.Y
					AddLineBP(dpP0, Cap3)
					LegLength = LINELENGTH(dpP0, Cap3)
					dpP0.X = 0.0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, Cap3)
					BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
					gdBCapLength = BCap1 + BCap2 + BCap3
			End Select
			AddLineBP(BUArmPt, BWristPt)
			' With wrist points at -Wrist and +Wrist, P0 lands at X 0, Y 0, where the slit meets
			' the hem.
			LocateMid(BWristPt, FWristPt, P0)
			AddLineBP(BWristPt, P0)
			dLen1 = LINELENGTH(BWristPt, P0)

			dpP0.X = 0.0
			dpP0.Y = SlvLength - 2.0
			dpP1.X = 0.0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			CircleMarking(dpP0)

			' The slit edge runs straight for 2 below the cap top, bows 0.25 toward the back
			' through mid-height, ends 2 above the hem, then drops straight to P0. The front copy
			' below bows 0.25 toward the front.
			dpP0.X = 0.0
			dpP0.Y = SlvLength - 2.0
			dpP1.X = -0.25
			dpP1.Y = SlvLength / 2.0
			dpP2.X = 0.0
			dpP2.Y = P0.Y + 2.0
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)

			dpP0.X = 0.0
			dpP0.Y = P0.Y + 2.0
			AddLineBP(dpP0, P0)
			Locate(P0, dpP0, 3.0, P4)
			' P4 is marked only when a cuff is selected.
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If

			dpP0.X = -1.0
			dpP0.Y = BWristPt.Y + 1.0
			dpP1.X = -1.0
			dpP1.Y = SlvLength - 2.0
			DrawGrainline(dpP0, dpP1)
			gActiveCAD.SetLayer(-1, lyUSleeve)
			gActiveCAD.SetColor(-1, colUSleeve)

			Select Case udtStyle.ArmholeType
				Case Is = 3
					dpP0.X = 0.0
					dpP0.Y = SlvLength
					dpP1.X = 0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, FUarmPt)
				Case Else
					dpP0.X = 0.0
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
					' As on the back, the front marking is placed gdFArmBot less the lower arc
					' length from Cap4 toward Cap5.
					Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
					FilledRectangleMarking(dpP1)
			End Select
			AddLineBP(FUarmPt, FWristPt)

			AddLineBP(P0, FWristPt)
			dLen2 = LINELENGTH(P0, FWristPt)
			' The hem setting is overwritten with the drawn hem width, 2 * Wrist, so later readers
			' of SleeveHemCir see the smaller value when Bicep was smaller.
			udtSetting.SleeveHemCir = dLen2 + dLen1

			dpP0.X = 0.0
			dpP0.Y = SlvLength - 2.0
			dpP1.X = 0.0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			CircleMarking(dpP0)

			dpP0.X = 0.0
			dpP0.Y = SlvLength - 2.0
			dpP1.X = 0.25
			dpP1.Y = SlvLength / 2.0
			dpP2.X = 0.0
			dpP2.Y = P0.Y + 2.0
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)

			dpP0.X = 0.0
			dpP0.Y = P0.Y + 2.0
			AddLineBP(dpP0, P0)
			Locate(P0, dpP0, 3.0, P4)
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If

			' These globals are set after both halves are drawn, from the final underarm points
			' and SlvLength.
			CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

			dpP0.X = 1.0
			dpP0.Y = BWristPt.Y + 1.0
			dpP1.X = 1.0
			dpP1.Y = SlvLength - 2.0
			DrawGrainline(dpP0, dpP1)
			dpP0.X = -1.0
			dpP0.Y = SlvLength - 3.0
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Front"
			DrawText(dpP0, lyUSleeve)
			dpP0.X = Cap1.X
			dpP0.Y = Cap2.Y - 5.0
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Back"
			DrawText(dpP0, lySleeve)
			If udtSetting.SeamAll > 0.0 Then AddSeams(lySleeve, colSleeve, True)
			If udtSetting.SeamAll > 0.0 Then AddSeams(lyUSleeve, colUSleeve, True)

			dpP0.X = -3.0
			dpP0.Y = 0.0
			SeparatePieces(lySleeve, dpP0)
			' With the hem at Y 0 this equals SlvLength.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y
		Catch ex As Exception
			Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
	End Sub

	''' <summary>
	''' Builds the two-piece curved-seam sleeve. Back under-sleeve points are moved about an
	''' elbow-level center cP1 by dAngle, then the under sleeve goes on lySleeve and the top sleeve
	''' on lyUSleeve, both using a curve through cP1 to a point on the front seam. Cap length
	''' differences to the armhole set the grainline and top notch position.
	''' </summary>
	Friend Sub TwoPcCurvedSeamSleeve()
		Dim tPt As New Point2d
		Dim cP1 As New Point2d
		Dim P1 As New Point2d
		Dim P2 As New Point2d

		Try
			GetSleeveCapline(FCapline, BCapline, CapHeight)

			' Same steps as SlitSleeve, without setting the shirt-sleeve flag.
			Cap = (BCapline + FCapline) / 2.0 * CapHeight + udtSetting.SleeveCapHeight	'Sleeve Height for Cap
			BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			Bicep = BBicep + FBicep
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			FElbow = udtSetting.SleeveElbowCir / 2.0
			BElbow = udtSetting.SleeveElbowCir / 2.0
			SlvLength = Cap + udtSetting.SleeveLength
			UArmLength = udtSetting.SleeveLength
			CenterBicep = -(BBicep - (Bicep / 2.0))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
			dpP0.X = -(BBicep - (BBicep / 8.0))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8.0)
			dpP1.Y = SlvLength
			Distance = (BBicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap1)

			PtA.X = -(BBicep - (BBicep / 2.0))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4.0)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8.0)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8.0))
			PtD.Y = UArmLength
			FindInt(PtA, PtB, PtC, PtD, Cap2)
			Locate(Cap2, PtA, -0.25, Cap2)

			dpP0.X = -(Bicep / 8.0)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8.0))
			dpP1.Y = UArmLength
			Distance = (Bicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap3)

			dpP0.X = (FBicep / 2.0) + (FBicep / 4.0)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8.0)
			dpP1.Y = SlvLength
			Distance = (FBicep / 4.0)
			Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.X = (Bicep / 8.0)
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2.0) + (FBicep / 4.0)
			dpP1.Y = UArmLength
			Distance = (Bicep / 8.0)
			Locate(dpP0, dpP1, Distance, Cap5)

			Wrist = udtSetting.SleeveHemCir / 2.0
			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength
			BElbowPt.X = -BElbow
			BElbowPt.Y = ShldElbow
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength
			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow

			' Each wrist point sits 0.5 outside its elbow point, so the wrist width is the elbow
			' circumference plus 1.
			BWristPt.X = BElbowPt.X - 0.5
			BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			FWristPt.X = FElbowPt.X + 0.5
			FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			' Example: elbow circumference 11 puts wrists at -6 and 6, LegLength 12, P1.X = -2;
			' hem circumference 10 gives P2.X = 6 - (10 - 4) = 0, so cP1 is at X -1 on the elbow
			' line.
			LegLength = LINELENGTH(BWristPt, FWristPt)
			P1.X = BWristPt.X + (LegLength / 3)
			P1.Y = BWristPt.Y
			P2.X = FWristPt.X - (udtSetting.SleeveHemCir - (LegLength / 3))
			P2.Y = FWristPt.Y
			LocateMid(P1, P2, cP1)
			cP1.Y = BElbowPt.Y
			' Each LinePt call below passes a point's current distance from cP1 and this angle,
			' writing the result back into that point.
			dAngle = CalcAngle(cP1, P1, P2)

			gActiveCAD.SetLayer(-1, lySleeve)
			gActiveCAD.SetColor(-1, colSleeve)
			' BUArmPt, the arc point, Cap1 and the shifted Cap2 are moved before drawing, so
			' BCap1, BCap2 and gdBicepWidth use the moved positions.
			LegLength = LINELENGTH(cP1, BUArmPt)
			LinePt(cP1, BUArmPt, LegLength, dAngle, BUArmPt)
			dpP1.X = -(BBicep - 0.25)
			dpP1.Y = SlvLength - Cap
			LegLength = LINELENGTH(cP1, dpP1)
			LinePt(cP1, dpP1, LegLength, dAngle, dpP1)
			LegLength = LINELENGTH(cP1, Cap1)
			LinePt(cP1, Cap1, LegLength, dAngle, Cap1)
			AddArcBP(BUArmPt, dpP1, Cap1)
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
			dpP0.X = Cap2.X + 0.23
			dpP0.Y = Cap2.Y
			LegLength = LINELENGTH(cP1, dpP0)
			LinePt(cP1, dpP0, LegLength, dAngle, dpP0)
			AddLineBP(Cap1, dpP0)
			BCap2 = LINELENGTH(Cap1, dpP0)
			Locate(dpP0, Cap1, 1.0, dpEasePt)
			EaseCircleMarking(dpEasePt)
			Locate(Cap1, dpP0, gdBArmBot - BCap1, P0)
			FilledCircleMarking(P0)

			LegLength = LINELENGTH(cP1, BElbowPt)
			LinePt(cP1, BElbowPt, LegLength, dAngle, BElbowPt)
			LegLength = LINELENGTH(cP1, BWristPt)
			LinePt(cP1, BWristPt, LegLength, dAngle, BWristPt)

			AddArcBP(BUArmPt, BElbowPt, BWristPt)
			' Both pieces end their shared curve at tPt, taken from the front arc through wrist,
			' elbow and underarm.
			LocatePtArc(FWristPt, FElbowPt, FUarmPt, 2, tPt)

			dpP1.X = Cap2.X + 0.23
			dpP1.Y = Cap2.Y
			' This curve starts at the moved Cap2 point; the top-sleeve copy starts at the unmoved
			' Cap2 plus 0.23.
			AddArcBP(dpP0, cP1, tPt)
			AddLineBP(BWristPt, FWristPt)
			AddLineBP(tPt, FWristPt)
			dpP2.X = BWristPt.X + 1.5
			dpP2.Y = BElbowPt.Y - 1.0
			dpP1.X = BWristPt.X + 1.5
			dpP1.Y = BWristPt.Y + 1.0
			DrawGrainline(dpP2, dpP1)
			gActiveCAD.SetLayer(-1, lyUSleeve)
			gActiveCAD.SetColor(-1, colUSleeve)
			AddArcBP(FUarmPt, FElbowPt, tPt)
			dpP1.X = Cap2.X + 0.23
			dpP1.Y = Cap2.Y
			AddArcBP(dpP1, cP1, tPt)
			dpP0.X = Cap2.X + 0.23
			dpP0.Y = Cap2.Y
			AddLineBP(dpP0, Cap3)
			LegLength = LINELENGTH(dpP0, Cap3)
			dpP0.X = 0.0
			dpP0.Y = SlvLength
			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap3)
			BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3) + LegLength
			gdBCapLength = BCap1 + BCap2 + BCap3

			dpP0.X = 0.0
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
			Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
			FilledRectangleMarking(dpP1)
			' Units 0 rounds each difference; units 1 scales them by dUnits but takes CapDiff from
			' unscaled lengths. Other values leave them unchanged. Front and back excesses of 0.6
			' and 0.4 give CapDiff 0.1 and gdCapDiff 1.0.
			Select Case udtGlobal.iUnits
				Case Is = 0
					gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
					gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)
					CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2.0, 3)
					gdCapDiff += gdBCapDiff
				Case Is = 1
					gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
					gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits
					CapDiff = Math.Round(((gdFCapLength - gdFArmLength) - (gdBCapLength - gdBArmLength)) / 2.0, 3)
					gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
			End Select
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
			' Grainline and notch sit at X -CapDiff, 0.1 toward the back in that example.
			dpP0.X = -CapDiff
			dpP0.Y = cP1.Y + 2.0
			dpP1.X = -CapDiff
			dpP1.Y = SlvLength - 2.0
			DrawGrainline(dpP0, dpP1)

			dpP0.X = -CapDiff
			dpP0.Y = SlvLength
			dpP1.X = -CapDiff
			dpP1.Y = SlvLength - 0.25
			DrawNotch(dpP0, dpP1)

			dpP0.X = -1.0
			dpP0.Y = SlvLength - 3.0
			gsPieceName = "Sleeve Front"
			DrawText(dpP0, lyUSleeve)
			dpP0.X = Cap1.X + 0.5
			dpP0.Y = Cap2.Y - 6.0
			gsPieceName = "Sleeve Back"
			DrawText(dpP0, lySleeve)
			If udtSetting.SeamAll > 0.0 Then AddSeams(lySleeve, colSleeve, True)
			If udtSetting.SeamAll > 0.0 Then AddSeams(lyUSleeve, colUSleeve, True)
			dpP0.X = -3.0
			dpP0.Y = 0.0
			SeparatePieces(lySleeve, dpP0)
		Catch ex As Exception
			Dim st As String = Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
	End Sub

End Module
