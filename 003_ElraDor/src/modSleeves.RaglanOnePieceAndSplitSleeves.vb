' Drafts four sleeve styles as CAD geometry: a one-piece raglan sleeve whose cap carries the
' bodice shoulder yoke, a two-piece split sleeve, and flat ruffle and short flange pieces. Each
' routine reads the shared measurement, setting and style records plus bodice points and arm
' lengths held in module globals. It builds points in a frame with the back toward negative x, the
' front toward positive x and the cap top at y = SlvLength, then draws lines, arcs, notches and
' text on sleeve layers. Cap lengths, cap differences, bicep width and neck lengths are written
' back into globals. Any exception ends the routine and is passed to GeneralError with the method
' name, so geometry drawn before the failure stays in the drawing.
Imports ElraDor.modArmholeFacings
Imports ElraDor.modCalculations
Imports ElraDor.modFunctionCalls
Imports ElraDor.modGlobals
Imports ElraDor.modLayerConstants
Imports ElraDor.modMarkings
Imports ElraDor.modStructures
Imports ElraDor.modText

Partial Module modSleeves

#Region "Global Variables"

#End Region

	''' <summary>
	''' Builds the raglan sleeve in one pass: cap and bicep first, then the back cap rotated 10
	''' degrees with the bodice back yoke moved and turned onto it, then the same for the front at
	''' 13 degrees, then the shoulder dart, underarm seam, grain, text and seams. gdFNeckLength and
	''' gdBNeckLength are added to rather than set, so they must already hold the bodice neck
	''' lengths before the call.
	''' </summary>
	Friend Sub RaglanOnePieceSleeve()

		Dim dB As Double = 0.0
		Dim dF As Double = 0.0

		Dim dpFCapTie As New Point2d
		Dim dpFShldTie As New Point2d
		Dim dpFShldTie2 As New Point2d
		Dim dpFShldMidTie As New Point2d
		Dim dpFChestMidLow As New Point2d

		Dim dpBCapTie As New Point2d
		Dim dpBShldTie As New Point2d
		Dim dpBShldTie2 As New Point2d
		Dim dpBTie As New Point2d
		Dim dpBMidNeckLow As New Point2d
		Dim dpBMidChestLow As New Point2d

		Try

			' Each capline is its arm length plus 0.15 and the cap ease, and later serves as the
			' hypotenuse from the cap top down to the underarm.
			FCapline = gdFArmLength + 0.15R + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + 0.15R + udtSetting.SleeveCapEase

			' Sleeve Cap
			CapHeight = 0.7R - gdCapIncrement
			' Cap height is the average capline scaled by 0.7 less gdCapIncrement. Example with
			' gdCapIncrement and SleeveCapHeight at zero, BCapline 9 and FCapline 8: Cap = 8.5 ×
			' 0.7 = 5.95, BBicep = √(81 − 35.40) ≈ 6.75, FBicep = √(64 − 35.40) ≈ 5.35, Bicep ≈
			' 12.10. If Cap exceeds a capline, Math.Sqrt returns NaN rather than throwing, so the
			' Catch does not see it.
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
			BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			Bicep = BBicep + FBicep

			' Elbow Width
			If Bicep > udtMeas.Bicep Then
				' When the drafted bicep is wider than the measured one, the elbow is set just
				' under the measurement; otherwise it stays 0.25 under the drafted bicep.
				Elbow = udtMeas.Bicep - 0.125R
			Else
				Elbow = Bicep - 0.25R
			End If
			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2

			' Vertical Lengths
			SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
			' UArmLength is the height of the bicep line; SlvLength above it also carries
			' ShoulderHeight, unlike SplitSleeve, so the cap top sits that much higher.
			UArmLength = udtSetting.SleeveLength		' Upper Arm

			' Set Center of Bicep
			CenterBicep = -(BBicep - Bicep / 2)

			' Calculate the Elbow
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

			' Wrist measurement
			Wrist = udtSetting.SleeveHemCir / 4

			' Cap1 to Cap5 are guide points on lines running from 7/8 of each bicep half up to
			' ±Bicep/8 at the cap top; Cap1 and Cap3 shape the back curve, Cap4 and Cap5 the
			' front.
			dpP0.x = -(BBicep - BBicep / 8)
			dpP0.y = UArmLength

			dpP1.x = -(Bicep / 8)
			dpP1.y = SlvLength

			Distance = (BBicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap1)

			PtA.x = -(BBicep - BBicep / 2)
			PtA.y = UArmLength

			PtB.x = -(Elbow / 4)
			PtB.y = ShldElbow

			PtC.x = -(Bicep / 8)
			PtC.y = SlvLength

			PtD.x = -(BBicep - BBicep / 8)
			PtD.y = UArmLength

			Call FindInt(PtA, PtB, PtC, PtD, Cap2)

			' A negative distance carries Cap2 0.25 to the side away from PtA instead of toward
			' it.
			Locate(Cap2, PtA, -0.25R, Cap2)

			dpP0.x = -(Bicep / 8)
			dpP0.y = SlvLength

			dpP1.x = -(BBicep - BBicep / 8)
			dpP1.y = UArmLength

			Distance = (Bicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap3)

			dpP0.x = FBicep / 2 + FBicep / 4
			dpP0.y = UArmLength

			dpP1.x = Bicep / 8
			dpP1.y = SlvLength

			Distance = (FBicep / 4)
			Call Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.x = Bicep / 8
			dpP0.y = SlvLength

			dpP1.x = FBicep / 2 + FBicep / 4
			dpP1.y = UArmLength

			Distance = (Bicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap5)

			BUArmPt.x = -BBicep
			BUArmPt.y = UArmLength

			BElbowPt.x = -BElbow
			BElbowPt.y = ShldElbow

			FUarmPt.x = FBicep
			FUarmPt.y = UArmLength

			FElbowPt.x = FElbow
			FElbowPt.y = ShldElbow

			' Back Sleeve Line
			gActiveCAD.SetLayer(-1, lySleeve)
			gActiveCAD.SetColor(-1, colSleeve)

			dpP1.x = BUArmPt.x + 0.25R
			dpP1.y = BUArmPt.y
			' BCap1 is the length of the back underarm arc through a point 0.25 inside BUArmPt.
			' Subtracting it from gdBLowerArmLength leaves the distance Cap2 must sit along the
			' Cap1–Cap3 line, so that arc plus line match the bodice back lower armhole.
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

			' Back Cap Seam
			Call Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)

			' Back Sleeve Slope Back
			DartPoint.x = 0
			DartPoint.y = SlvLength
			' The back underarm point, Cap1 and Cap2 are each re-placed from the cap top at their
			' own distance and turned by −10 degrees, so the back cap swings as a rigid unit.
			' LocatePtArc then re-finds Cap2 at gdBLowerArmLength along the new arc.
			dAngle = DEG2RAD(10)				' Back Sleeve Dart

			LegLength = LINELENGTH(BUArmPt, DartPoint)
			LinePt(DartPoint, BUArmPt, LegLength, -dAngle, BUArmPt)

			LegLength = LINELENGTH(Cap1, DartPoint)
			LinePt(DartPoint, Cap1, LegLength, -dAngle, Cap1)

			LegLength = LINELENGTH(Cap2, DartPoint)
			LinePt(DartPoint, Cap2, LegLength, -dAngle, Cap2)

			Call LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)

			Call FilledCircleMarking(Cap2)

			Call AddArcBP(BUArmPt, Cap1, Cap2)

			' dB and dF are the x and y offsets from the bodice back mid-arm point to Cap2. Adding
			' them to each bodice point below carries the back yoke so that its armhole point
			' lands on the sleeve match point.
			dB = Cap2.x - gdpBMidArm.x
			dF = Cap2.y - gdpBMidArm.y

			' Set dart points
			DartPoint.x = Cap2.x
			DartPoint.y = Cap2.y

			' Back Shoulder line
			dpP1.x = gdpBShldPt.x + dB
			dpP1.y = gdpBShldPt.y + dF

			dpP2.x = 0
			dpP2.y = SlvLength + 0.25R

			' The yoke's turn comes from CalcAngle on Cap2, the shifted shoulder point and a
			' target 0.25 above the cap top. Every shifted point is then swung about Cap2 by that
			' angle, keeping its own distance.
			dAngle = CalcAngle(Cap2, dpP1, dpP2)

			dpBShldTie.x = gdpBShldPt.x + dB
			dpBShldTie.y = gdpBShldPt.y + dF

			LegLength = LINELENGTH(DartPoint, dpBShldTie)
			LinePt(DartPoint, dpBShldTie, LegLength, dAngle, dpBShldTie)

			dpBShldTie2.x = gdpBNeckPt.x + dB
			dpBShldTie2.y = gdpBNeckPt.y + dF

			LegLength = LINELENGTH(DartPoint, dpBShldTie2)
			LinePt(DartPoint, dpBShldTie2, LegLength, dAngle, dpBShldTie2)

			dpBMidNeckLow.x = gdpBMidNeck.x + dB
			dpBMidNeckLow.y = gdpBMidNeck.y + dF

			LegLength = LINELENGTH(DartPoint, dpBMidNeckLow)
			LinePt(DartPoint, dpBMidNeckLow, LegLength, dAngle, dpBMidNeckLow)

			dpBMidChestLow.x = gdpBMidChest.x + dB
			dpBMidChestLow.y = gdpBMidChest.y + dF

			LegLength = LINELENGTH(DartPoint, dpBMidChestLow)
			LinePt(DartPoint, dpBMidChestLow, LegLength, dAngle, dpBMidChestLow)

			' CenterBicep, −(BBicep − Bicep/2), is about −0.70 in the example above. Neck points
			' take the full shift and the chest point half of it. The shoulder ties are shifted
			' later, together with the front, so the dart midpoint is taken after both moves.
			dpBShldTie2.x = dpBShldTie2.x + CenterBicep
			dpBMidNeckLow.x = dpBMidNeckLow.x + CenterBicep
			dpBMidChestLow.x = dpBMidChestLow.x + CenterBicep / 2

			' Front Sleeve Line
			dpP1.x = FUarmPt.x - 0.25R
			dpP1.y = FUarmPt.y

			' FCap3 mirrors BCap1 for the front underarm arc and sets where Cap6 sits along
			' Cap4–Cap5.
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

			' Front Cap Seam
			Call Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

			' Front Sleeve Slope Forward
			DartPoint.x = 0
			DartPoint.y = SlvLength
			' The front turns by a positive 13 degrees, opposite to the back, and its yoke target
			' is 1.25 above the cap top rather than 0.25.
			dAngle = DEG2RAD(13)				' Front Sleeve Dart

			LegLength = LINELENGTH(FUarmPt, DartPoint)
			LinePt(DartPoint, FUarmPt, LegLength, dAngle, FUarmPt)

			LegLength = LINELENGTH(Cap4, DartPoint)
			LinePt(DartPoint, Cap4, LegLength, dAngle, Cap4)

			LegLength = LINELENGTH(Cap6, DartPoint)
			LinePt(DartPoint, Cap6, LegLength, dAngle, Cap6)

			Call LocatePtArc(FUarmPt, Cap4, Cap6, gdFLowerArmLength, Cap6)

			Call FilledRectangleMarking(Cap6)

			Call AddArcBP(FUarmPt, Cap4, Cap6)

			dB = Cap6.x - gdpFMidArm.x
			dF = Cap6.y - gdpFMidArm.y

			' Set dart points
			DartPoint.x = Cap6.x
			DartPoint.y = Cap6.y

			' Front Shoulder Line
			dpP1.x = gdpFShldPt.x + dB
			dpP1.y = gdpFShldPt.y + dF

			dpP2.x = 0
			dpP2.y = SlvLength + 1.25R

			dAngle = CalcAngle(Cap6, dpP1, dpP2)

			dpFShldTie.x = gdpFShldPt.x + dB
			dpFShldTie.y = gdpFShldPt.y + dF

			LegLength = LINELENGTH(DartPoint, dpFShldTie)
			LinePt(DartPoint, dpFShldTie, LegLength, dAngle, dpFShldTie)

			dpFShldTie2.x = gdpFNeckPt.x + dB
			dpFShldTie2.y = gdpFNeckPt.y + dF

			LegLength = LINELENGTH(DartPoint, dpFShldTie2)
			LinePt(DartPoint, dpFShldTie2, LegLength, dAngle, dpFShldTie2)

			dpFShldMidTie.x = gdpFMidNeck.x + dB
			dpFShldMidTie.y = gdpFMidNeck.y + dF

			LegLength = LINELENGTH(DartPoint, dpFShldMidTie)
			LinePt(DartPoint, dpFShldMidTie, LegLength, dAngle, dpFShldMidTie)

			dpFChestMidLow.x = gdpFMidChest.x + dB
			dpFChestMidLow.y = gdpFMidChest.y + dF

			LegLength = LINELENGTH(DartPoint, dpFChestMidLow)
			LinePt(DartPoint, dpFChestMidLow, LegLength, dAngle, dpFChestMidLow)

			' Realign on center line
			dpFShldTie2.x = dpFShldTie2.x + CenterBicep
			dpFShldMidTie.x = dpFShldMidTie.x + CenterBicep
			dpFChestMidLow.x = dpFChestMidLow.x + CenterBicep / 2

			dpFShldTie2.y = dpFShldTie2.y

			' The neck lengths accumulate with +=, so each call adds this sleeve's share of the
			' neckline.
			Call AddLineBP(dpFShldTie2, dpFShldMidTie)

			gdFNeckLength += LINELENGTH(dpFShldTie2, dpFShldMidTie)

			' The front raglan seam arcs from the mid neck through the mid chest to the match
			' point Cap6.
			Call AddArcBP(dpFShldMidTie, dpFChestMidLow, Cap6)

			dpFShldTie.x = dpFShldTie.x + CenterBicep
			dpBShldTie.x = dpBShldTie.x + CenterBicep

			' Set Dart
			LegLength = Math.Abs((dpFShldTie.x - dpBShldTie.x) / 2)
			' dpBTie takes the x halfway between the two shoulder ties. Example: a front tie at x
			' = 3 and a back tie at x = −2 give LegLength 2.5 and dpBTie.x = 0.5. Because of
			' Math.Abs, the point is measured to the left of the front tie whichever side the back
			' tie is on.
			dpBTie.x = dpFShldTie.x - LegLength
			dpBTie.y = dpFShldTie.y

			LocateMid(dpFShldTie2, dpBTie, dpFCapTie)

			' The back neck tie is moved along from dpBTie to the same distance as the front neck
			' tie, so both dart legs start equally long.
			LegLength = LINELENGTH(dpBTie, dpFShldTie2)
			Locate(dpBTie, dpBShldTie2, LegLength, dpBShldTie2)

			LocateMid(dpBShldTie2, dpBTie, dpBCapTie)

			Call AddLineBP(dpFShldTie2, dpFCapTie)

			' The dart point drops 2 below the shoulder-tie level. Both dart legs curve through a
			' point 0.25 above it and end at it.
			dpBTie.y = dpFShldTie.y - 2

			' Back Shoulder line
			dpP1.x = dpBTie.x
			dpP1.y = dpBTie.y + 0.25R

			Call AddArcBP(dpFCapTie, dpP1, dpBTie)

			Call AddLineBP(dpBShldTie2, dpBCapTie)

			Call AddArcBP(dpBCapTie, dpP1, dpBTie)

			Call AddLineBP(dpBShldTie2, dpBMidNeckLow)

			gdBNeckLength += LINELENGTH(dpBShldTie2, dpBMidNeckLow)

			Call AddArcBP(dpBMidNeckLow, dpBMidChestLow, Cap2)

			Call DrawSleeveUnderarmSeam(SlvLength, 0.0)			'' Sleeve Underarm Seam

			' Calculate Bias Grain

			dpP0.x = 0
			' The bias grain runs down the centre line from 3 to 8 below the cap top and is drawn
			' at −gd45Angle.
			dpP0.y = SlvLength - 3

			dpP1.x = 0
			dpP1.y = SlvLength - 8

			Call DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

			dpP0.x = dpFShldTie.x + 1
			dpP0.y = dpFShldTie.y - 5

			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, lySleeve)

			' Seam allowances are added only when SeamAll is positive, and the same rule applies
			' to every piece in this module.
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(lySleeve, colSleeve, True)
			End If

			' For a detachable sleeve, the lower section on lySleeveShort gets its own label 4
			' above the front wrist point. It is then moved 5 down so it lies apart from the upper
			' sleeve.
			If udtStyle.SleeveDetachable Then
				dpP0.x = -1
				dpP0.y = FWristPt.y + 4

				gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
				Call DrawText(dpP0, lySleeveShort)

				If udtSetting.SeamAll > 0 Then
					Call AddSeams(lySleeveShort, colSleeveShort, True)
				End If

				dpP0.x = 0
				dpP0.y = -5

				Call SeparatePieces(lySleeveShort, dpP0)
			End If

			' The raglan path stores zero cap differences. gdBicepWidth is measured between the
			' rotated underarm points, so it differs from Bicep.
			gdCapDiff = 0
			gdBCapDiff = 0

			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(ProcName, ex)
		End Try

	End Sub

	''' <summary>
	''' Builds a two-piece sleeve: the back piece on lySleeve and the front/under piece on
	''' lyUSleeve. They share the seam from ptHoldPoint to P0 at the hem, which is drawn once on
	''' each layer. Back and front cap lengths are summed from their arc and line segments and
	''' compared with the armhole lengths.
	''' </summary>
	Friend Sub SplitSleeve()

		Dim ptHoldPoint As New Point2d

		Try


			' GetSleeveCapline fills FCapline, BCapline and CapHeight here, in place of the fixed
			' formula used by the raglan sleeve.
			Call GetSleeveCapline(FCapline, BCapline, CapHeight)

			'' Sleeve Cap
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
			BBicep = Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			Bicep = BBicep + FBicep

			'' Elbow Width
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125R
			Else
				Elbow = Bicep - 0.25R
			End If
			FElbow = udtSetting.SleeveElbowCir/2
			BElbow = udtSetting.SleeveElbowCir/2

			'' Vertical Lengths
			SlvLength = Cap + udtSetting.SleeveLength
			' Without ShoulderHeight, SlvLength − Cap equals UArmLength, so the back arc's helper
			' point below lies on the bicep line.
			UArmLength = udtSetting.SleeveLength		'' Upper Arm

			'' Set Center of Bicep
			CenterBicep = -(BBicep - Bicep / 2)

			''Calculate the Elbow
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

			'' Wrist measurement
			If Bicep > udtSetting.SleeveHemCir Then
				' Example: with Bicep 12, a hem circumference of 10 gives Wrist 5, while a hem of
				' 14 gives Wrist 6 (half the bicep).
				Wrist = udtSetting.SleeveHemCir / 2
			Else
				Wrist = Bicep/2
			End If


			''Sleeve Top Front
			dpP0.x = -(BBicep - BBicep / 8)
			dpP0.y = UArmLength

			dpP1.x = -(Bicep / 8)
			dpP1.y = SlvLength

			Distance = (BBicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap1)

			'Locate a point for the cap using a V pointing down, use pointa - ptb then ptc - ptd
			PtA.x = -(BBicep - BBicep / 2)
			PtA.y = UArmLength

			PtB.x = -(Elbow / 4)
			PtB.y = ShldElbow

			PtC.x = -(Bicep / 8)
			PtC.y = SlvLength

			PtD.x = -(BBicep - BBicep / 8)
			PtD.y = UArmLength

			Call FindInt(PtA, PtB, PtC, PtD, Cap2)

			' Sleeve Top Rear

			'Cap2 is really point B, now move it up a 1/4 in to help curve on the point that will help with the cap fit on the shoulder
			Call Locate(Cap2, PtA, -0.25R, Cap2)

			dpP0.x = -(Bicep / 8)
			dpP0.y = SlvLength

			dpP1.x = -(BBicep - BBicep / 8)
			dpP1.y = UArmLength

			Distance = (Bicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap3)

			' Fold up at inseam point
			dpP0.x = FBicep / 2 + FBicep / 4
			dpP0.y = UArmLength

			dpP1.x = Bicep / 8
			dpP1.y = SlvLength

			Distance = (FBicep / 4)
			Call Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.x = Bicep / 8
			dpP0.y = SlvLength

			dpP1.x = FBicep / 2 + FBicep / 4
			dpP1.y = UArmLength

			Distance = (Bicep / 8)
			Call Locate(dpP0, dpP1, Distance, Cap5)

			BUArmPt.x = -BBicep
			BUArmPt.y = UArmLength

			' Elbow Width and Height
			BElbowPt.x = -BElbow
			BElbowPt.y = ShldElbow

			FUarmPt.x = FBicep
			FUarmPt.y = UArmLength

			' Elbow Width and Height
			FElbowPt.x = FElbow
			FElbowPt.y = ShldElbow

			' GetWristPts sets BWristPt and FWristPt from SlvLength with a zero offset.
			GetWristPts(SlvLength, 0.0, BWristPt, FWristPt)

			' First Moving Front and Back Caps- Add Arc

			gActiveCAD.SetLayer(-1, lySleeve)
			gActiveCAD.SetColor(-1, colSleeve)

			dpP1.x = -(BBicep - 0.25R)
			dpP1.y = SlvLength - Cap

			Call AddArcBP(BUArmPt, dpP1, Cap1)

			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)

			dpP0.x = Cap2.x + 0.23R
			dpP0.y = Cap2.y

			' ptHoldPoint is placed toward a point 0.23 right of Cap2, at gdBArmBot − BCap1. This
			' makes the back underarm arc plus the Cap1–ptHoldPoint line equal the bodice back
			' lower armhole.
			Locate(Cap1, dpP0, gdBArmBot - BCap1, ptHoldPoint)

			' Add Line from Rear Bicep to Front Bicep

			Call AddLineBP(Cap1, ptHoldPoint)

			BCap2 = LINELENGTH(Cap1, ptHoldPoint)

			'' Only put ease circle on the back if it is a TwoPiece sleeve
			If udtStyle.ArmholeType  <> 3 Then

				' The ease circle sits 1.5 along from Cap1 toward Cap3, and the back match point
				' is ptHoldPoint.
				Locate(Cap1, Cap3, 1.5R, dpEasePt)

				Call EaseCircleMarking(dpEasePt)

				Call FilledCircleMarking(ptHoldPoint)

			End If

			Call AddLineBP(BUArmPt, BWristPt)

			' P0, the split point at the hem, lies two thirds of Wrist along from the back wrist
			' toward the front wrist, then 0.5 further back in x.
			Call Locate(BWristPt, FWristPt, Wrist * 2 / 3, P0)

			P0.x = P0.x - 0.5R


			Call AddLineBP(BWristPt, P0)

			Call AddLineBP(ptHoldPoint, P0)

			dpP0.x = BWristPt.x + .5R
			dpP0.y = BUArmPt.y - 1

			dpP1.x = dpP0.x
			dpP1.y = BWristPt.y + 2

			Call DrawGrainline(dpP0, dpP1)

			gActiveCAD.SetLayer(-1, lyUSleeve)
			gActiveCAD.SetColor(-1, colUSleeve)

			dpP0.x = 0
			dpP0.y = SlvLength

			dpP1.x = -.25R
			dpP1.y = SlvLength

			' The under piece's top is an arc from the cap centre, through a point 0.25 back, to
			' ptHoldPoint. Its length BCap3 completes the back cap total of arc, line and arc.
			Call AddArcBP(dpP0, dpP1, ptHoldPoint)
			BCap3 = LENGTHOFARC(dpP0, dpP1, ptHoldPoint)

			gdBCapLength = BCap1 + BCap2 + BCap3

			dpP0.x = 0
			dpP0.y = SlvLength

			dpP1.x = 0.25R
			dpP1.y = SlvLength

			' The front cap is likewise three segments: an arc from the cap centre to Cap5, the
			' line Cap5–Cap4, and an arc from Cap4 to FUarmPt.
			Call AddArcBP(dpP0, dpP1, Cap5)

			FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)

			Call AddLineBP(Cap4, Cap5)

			FCap2 = LINELENGTH(Cap4, Cap5)

			'' add the arc
			dpP1.x = FBicep - 0.25R
			dpP1.y = UArmLength

			Call AddArcBP(Cap4, dpP1, FUarmPt)
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)

			gdFCapLength = FCap1 + FCap2 + FCap3

			If udtStyle.ArmholeType  <>  3 Then
				Call EaseCircleMarking(Cap4)

				' The front match point lies gdFArmBot − FCap3 along from Cap4 toward Cap5,
				' mirroring the back placement.
				Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)											'get the lower pt
				Call FilledRectangleMarking(dpP1)
			End If


			Call AddLineBP(FUarmPt, FWristPt)
			Call AddLineBP(P0, FWristPt)

			''This line draws from the last caps and connects them using the arc that is ptholdpoint
			Call AddLineBP(ptHoldPoint, P0)

			''calculate the cap difference
			Select Case udtGlobal.iUnits
				' Units 0 rounds each difference to two places; units 1 scales them by dUnits
				' first. CapDiff is half the front-minus-back gap, and gdCapDiff ends as the
				' total. Example: front 9.40 against an arm of 9.00 and back 10.10 against 9.80
				' give 0.40 and 0.30, so CapDiff is 0.05 and gdCapDiff is 0.70. Any other iUnits
				' value leaves these globals unchanged.
				Case 0
					gdCapDiff = Math.Round(gdFCapLength - gdFArmLength, 2)
					gdBCapDiff = Math.Round(gdBCapLength - gdBArmLength, 2)

					CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
					gdCapDiff += gdBCapDiff
				Case 1
					gdCapDiff = (gdFCapLength - gdFArmLength) * udtGlobal.dUnits
					gdBCapDiff = (gdBCapLength - gdBArmLength) * udtGlobal.dUnits

					CapDiff = Math.Round((gdCapDiff - gdBCapDiff) / 2, 3)
					gdCapDiff = Math.Round(gdCapDiff + gdBCapDiff, 2)
			End Select

			'  Define sleeve track point
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

			dpP0.x = 1
			dpP0.y = BWristPt.y + 1

			dpP1.x = 1
			dpP1.y = SlvLength - 2

			Call DrawGrainline(dpP0, dpP1)

			'' Draw the center sleeve marking
			dpP0.x = 0
			dpP0.y = SlvLength

			dpP1.x = 0
			dpP1.y = SlvLength - 0.25R

			' A 0.25-deep notch marks the cap centre at x = 0.
			Call DrawNotch(dpP0, dpP1)

			''label the sleeve
			dpP0.x = -1
			dpP0.y = SlvLength - 3

			gsPieceName = "Sleeve Front"
			Call DrawText(dpP0, lyUSleeve)

			'' Back sleeve text
			dpP0.x = Cap1.x
			dpP0.y = Cap2.y - 5

			gsPieceName = "Sleeve Back"
			Call DrawText(dpP0, lySleeve)

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(lySleeve, colSleeve, True)
			End If

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(lyUSleeve, colUSleeve, True)
			End If

			dpP0.x = -3
			dpP0.y = 0

			' The back piece is moved 3 to the left so it sits apart from the under piece.
			Call SeparatePieces(lySleeve, dpP0)


		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(ProcName, ex)
		End Try

	End Sub

	''' <summary>
	''' Draws a flat ruffle piece on lyUSleeve: a cap seam on y = 0, straight edges at ±DartDepth
	''' and rounded ends, followed by the bound armhole facing.
	''' </summary>
	Friend Sub RuffleSleeve()

		Dim SleeveLength As Double = 0.0
		Dim DartDepth As Double = 0.0
		Dim x As Double = 0.0

		Try

			gActiveCAD.SetLayer(-1, lyUSleeve)
			gActiveCAD.SetColor(-1, colUSleeve)

			' The length is 2.5 times the combined top armhole lengths. Example: tops of 4 and 4
			' give SleeveLength 20 and x = 5, so the straight edges run from x 5 to 15 at y = ±3.
			SleeveLength = (gdBArmTop + gdFArmTop) * 2.5R
			DartDepth = 3
			x = SleeveLength / 4

			'' Draw Cap Seam of Sleeve
			dpP0.x = 0
			dpP0.y = 0

			dpP1.x = SleeveLength
			dpP1.y = 0

			' The cap seam is marked between the two ends, with the same circle and rectangle pair
			' used for the back and front match points in the sleeves above.
			Call DrawMarkings(dpP0, dpP1)

			Call FilledCircleMarking(dpP0)

			Call FilledRectangleMarking(dpP1)

			'' Draw Elbow Marking of Sleeve
			dpP0.x = SleeveLength / 2
			' Notches sit at mid-length on both straight edges.
			dpP0.y = DartDepth

			dpP1.x = SleeveLength / 2
			dpP1.y = DartDepth - 0.25R

			Call DrawNotch(dpP0, dpP1)

			dpP0.x = SleeveLength / 2
			dpP0.y = -DartDepth

			dpP1.x = SleeveLength / 2
			dpP1.y = -(DartDepth - 0.25R)

			Call DrawNotch(dpP0, dpP1)

			'' Draw Top and Bottom Sleeve Line
			dpP0.x = x
			dpP0.y = DartDepth

			dpP1.x = SleeveLength - x
			dpP1.y = DartDepth

			Call AddLineBP(dpP0, dpP1)

			dpP0.x = x
			dpP0.y = -DartDepth

			dpP1.x = SleeveLength - x
			dpP1.y = -DartDepth

			Call AddLineBP(dpP0, dpP1)

			' Each of the four arcs joins one end of the cap seam to an edge end, passing 0.25
			' short of that end, which rounds the corners.
			dpP0.x = 0
			dpP0.y = 0

			dpP1.x = x - 0.25R
			dpP1.y = DartDepth

			dpP2.x = x
			dpP2.y = DartDepth

			Call AddArcBP(dpP0, dpP1, dpP2)

			dpP0.x = SleeveLength
			dpP0.y = 0

			dpP1.x = SleeveLength - (x - 0.25R)
			dpP1.y = DartDepth

			dpP2.x = SleeveLength - x
			dpP2.y = DartDepth

			Call AddArcBP(dpP0, dpP1, dpP2)

			dpP0.x = 0
			dpP0.y = 0

			dpP1.x = x - 0.25R
			dpP1.y = -DartDepth

			dpP2.x = x
			dpP2.y = -DartDepth

			Call AddArcBP(dpP0, dpP1, dpP2)

			dpP0.x = SleeveLength
			dpP0.y = 0

			dpP1.x = SleeveLength - (x - 0.25R)
			dpP1.y = -DartDepth

			dpP2.x = SleeveLength - x
			dpP2.y = -DartDepth

			Call AddArcBP(dpP0, dpP1, dpP2)

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(lyUSleeve, colUSleeve, True)
			End If

			'' Draw Sleeve Text
			dpP0.x = SleeveLength / 2
			dpP0.y = DartDepth / 2
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, lyUSleeve)

			dpP0.x = 5
			dpP0.y = 4

			Call SeparatePieces(lyUSleeve, dpP0)

			'' Draw Facing
			Call BoundArmholeFacing()

		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(ProcName, ex)
		End Try

	End Sub

	''' <summary>
	''' Draws a straight flange strip on lyUSleeve, SleeveLength long and 6 high, with its cap seam
	''' marked along the middle, followed by the bound armhole facing.
	''' </summary>
	Friend Sub ShortFlangeSleeve()

		Dim SleeveLength As Double = 0.0
		Dim FlangeHeight As Double = 0.0
		Dim x As Double = 0.0

		Try

			gActiveCAD.SetLayer(-1, lyUSleeve)
			gActiveCAD.SetColor(-1, colUSleeve)

			' Unlike the ruffle, the length is the plain sum of the top armhole lengths, with no
			' added fullness.
			SleeveLength = gdBArmTop + gdFArmTop
			FlangeHeight = 6

			'' Draw Cap Seam of Sleeve
			dpP0.x = 0
			dpP0.y = FlangeHeight / 2

			dpP1.x = SleeveLength
			dpP1.y = FlangeHeight / 2

			Call DrawMarkings(dpP0, dpP1)

			Call FilledCircleMarking(dpP0)

			Call FilledRectangleMarking(dpP1)

			'' Draw Flange Height
			dpP0.x = 0
			dpP0.y = FlangeHeight

			dpP1.x = 0
			dpP1.y = 0

			Call AddLineBP(dpP0, dpP1)

			dpP0.x = SleeveLength
			dpP0.y = FlangeHeight

			dpP1.x = SleeveLength
			dpP1.y = 0

			Call AddLineBP(dpP0, dpP1)

			'' Draw Elbow Marking of Sleeve
			dpP0.x = SleeveLength / 2
			dpP0.y = 0

			dpP1.x = SleeveLength / 2
			dpP1.y = 0 + 0.25R

			Call DrawNotch(dpP0, dpP1)

			dpP0.x = SleeveLength / 2
			dpP0.y = FlangeHeight

			dpP1.x = SleeveLength / 2
			dpP1.y = FlangeHeight - 0.25R

			Call DrawNotch(dpP0, dpP1)

			' x keeps its initial 0, so the top and bottom lines run the full length and close the
			' rectangle together with the two end lines.
			dpP0.x = x
			dpP0.y = 0

			dpP1.x = SleeveLength - x
			dpP1.y = 0

			Call AddLineBP(dpP0, dpP1)

			dpP0.x = x
			dpP0.y = FlangeHeight

			dpP1.x = SleeveLength - x
			dpP1.y = FlangeHeight

			Call AddLineBP(dpP0, dpP1)

			If udtSetting.SeamAll > 0 Then
				' AddSeams gets False as its third argument here, where the other pieces pass
				' True.
				Call AddSeams(lyUSleeve, colUSleeve, False)
			End If

			'' Draw Sleeve Text
			dpP0.x = SleeveLength / 2
			dpP0.y = 2
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, lyUSleeve)

			dpP0.x = 5
			dpP0.y = 0

			Call SeparatePieces(lyUSleeve, dpP0)

			'' Draw Facing
			Call BoundArmholeFacing()

		Catch ex As Exception
			Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(ProcName, ex)
		End Try

	End Sub

End Module
