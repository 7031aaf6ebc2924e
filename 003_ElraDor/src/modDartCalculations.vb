Module modDartCalculations
	''' <summary>
	''' These fields are shared by every routine in the module. Each call overwrites values that
	''' another routine may have left there.
	''' </summary>
	Private BWDart As Double
	Private lReturnVal As Long
	Private WaistLeftDart As Point2d
	Private WaistRightDart As Point2d
	Private BShHt As Double
	Private BladeLevel As Double
	Private BladeLevel2 As Double
	Private Blade As Double
	Private Neck As Double
	Private Bsw As Double
	Private FArmDepth As Point2d
	Private BChest As Double
	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private dpP2 As Point2d
	Private FChest As Double
	Private Cwd As Double
	Private Ff As Double
	Private Depth As Double
	Private FWaist As Double
	Private BWaist As Double
	Private DartLength As Double
	Private FSideWaist As Point2d
	Private FWaistToSide As Double
	Private DartPoint As Point2d
	Private BWaistDart As Double
	Private BodyWidth As Double
	Private dAngle As Double
	Private MidShlth As Point2d
	Private LegLength As Double
	Private BShLth As Double
	Private Cb As Double
	Private Fb As Double
	Private NewBShldArm As Point2d
	Private BShldArm As Point2d
	Private BShldNeck As Point2d
	Private HemAllowance As Double
	Private BustPt As Point2d
	Private Int1 As Point2d
	Private Int2 As Point2d
	Private P0 As Point2d
	Private P1 As Point2d
	Private P2 As Point2d
	Private P3 As Point2d
	Private P4 As Point2d
	Private FWDart As Double
	Private FHip As Double
	Private BHip As Double
	Private SideTopLength As Double
	Private SideBottomLength As Double
	Private MidChest As Point2d
	Private BustAdj As Double

	''' <summary>
	''' The parameter hides the module field of the same name. Callers that pass the module field,
	''' as the sheath routines do, get it overwritten.
	''' </summary>
	Friend Sub BustCupAdjustment(ByRef BustAdj As Double)

		BustAdj = udtSetting.BustCupAdj

		' Reset BustAdj and add to amount that dart is raised up
		' if there are no darts and the BC is not default
		If BustAdj > 0.375 Then
			' Only adjustments above 0.375 are halved, and only when there are no front darts. So
			' 0.5 becomes 0.25, while 0.375 stays 0.375.
			If udtStyle.FDarts = 0 Then BustAdj /= 2
		End If

	End Sub

	Friend Sub DefaultBustCupAdjustment(ByRef BustAdj As Double)

		' Formula to return default A-DD bust cups
		' Under Bust + 4 = 0.375
		' Under Bust + 5 = 0.5
		' Under Bust + 6 = 0.6875
		Dim CupSize As Integer = 0
		Dim UBust As Double = 0.0

		UBust = udtMeas.UnderBust + 4

		' CInt rounds to the nearest integer and sends .5 to the even one, so a difference of 2.5
		' gives 2. With ChestCir 38 and UnderBust 32: 38 - 36 = 2.
		CupSize = CInt(udtMeas.ChestCir - UBust)

		' Return value of BustAdj
		Select Case CupSize
			Case -1
				BustAdj = -0.375
			Case 0
				BustAdj = -0.25
			Case 1
				BustAdj = -0.1875
			Case 2
				BustAdj = 0
			Case Else
				' Each step above 2 adds 0.1875. A CupSize of 4 gives (2 * 0.375) / 2 = 0.375.
				' Values below -1 also land here and come out negative: -2 gives -0.75.
				BustAdj = ((CupSize - 2) * 0.375) / 2
		End Select

		' Only for display purposes
		udtSetting.BustCupAdj = BustAdj

	End Sub


	Friend Sub CalcBackShoulderDarts()

		' If darts are on shoulder then calculate the shoulder line
		Select Case udtStyle.BDarts
			Case 1, 4
				' For BDarts 1 and 4 the back shoulder point is raised 0.25 and then placed
				' gdFShLth from the neck point.
				gdpBShldPt.Y += 0.25
				Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
		End Select

		' Both dart legs below are placed at the same spot, half the shoulder length plus
		' ShoulderDartPos from the neck point, so this dart has no width on the seam.
		LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(gdpBNeckPt, gdpBShldPt, LegLength, MidShlth)
		dpP0.X = -gdBodyWidth
		dpP0.Y = 0
		Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
		Locate(gdpBNeckPt, gdpBShldPt, LegLength, gdpLeftBackDt)
		Locate(gdpBNeckPt, gdpBShldPt, LegLength, gdpRightBackDt)

	End Sub

	Friend Sub CalcBackNecklineDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

		' Adjust Cb for neckline depth, if used
		Cb -= udtSetting.BNeckDepth


		' Calculate mid point on shoulder seam, distance between neckpt and shldpt
		LocateMid(gdpBNeckPt, gdpBShldPt, MidShlth)

		' A fixed ShoulderLength setting zeroes the difference, so the 0.25 minimum below applies.
		If udtSetting.ShoulderLength = 0 Then

			BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
			gdBShldDiff = BShLth - gdFShLth

		Else
			gdBShldDiff = 0
		End If


		' The dart is never narrower than 0.25. Its width is split evenly either side of the
		' shoulder midpoint: a 0.5 difference puts each leg 0.25 from MidShlth.
		If gdBShldDiff > 0.25 Then
			gbBackShoulderDart = True
		Else
			' Always put in a minimum dart to ensure front and back seams are equal (0.375 <> 0.25)
			gdBShldDiff = 0.25
			gbBackShoulderDart = True
		End If


		' Half of dart
		If Not gbBackShoulderDart Then
			BShoulderNeck.X = gdpBNeckPt.X
			BShoulderNeck.Y = gdpBNeckPt.Y
		Else

			' ===================================================================================
			' CALCULATE FROM CENTRE OUT
			' ===================================================================================

			' Shoulder dart point
			dpP0.X = -gdBodyWidth
			dpP0.Y = 0
			Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)


			Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)

			' The legs are made equal length before the angle is measured, so the angle reflects
			' dart width only.
			LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)


			Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)

			' Locate right leg to left leg
			Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

			' Calculate dart angle
			dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

			' End of dart
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
			LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)

			' Move neck stitch line to 0.5" from edge
			' in other words move 0.5" in the X axis and same in Y axis

			dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
			dpP0.Y = Cb + udtSetting.BNeckHeight

			' The two arc points differ only by 0.25 in X.
			dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
			dpP1.Y = Cb + udtSetting.BNeckHeight

			LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)

			' Calculate new left leg and right vertical length
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
			LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)


			' Calculate midpoint of dart
			LocateMid(gdpLeftBackDt, gdpRightBackDt, P0)
			' Change dart length to TRUE length
			Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)

		End If

	End Sub

	Friend Sub CalcBackArmscyeDarts()
		Dim ArmscyeTop As Point2d

		' Calculate mid point on shoulder seam, distance between neckpt and shldpt
		LocateMid(gdpBNeckPt, gdpBShldPt, MidShlth)
		BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)

		gdBShldDiff = BShLth - gdFShLth


		' The test is >= here but > in CalcBackNecklineDarts. At exactly 0.25 both end with a 0.25
		' dart.
		If gdBShldDiff >= 0.25 Then
			gbBackShoulderDart = True
		Else
			' Always put in a minimum dart to ensure front and back seams are equal (0.375 <> 0.25)
			gdBShldDiff = 0.25
			gbBackShoulderDart = True
		End If


		' ===================================================================================
		' CALCULATE FROM CENTRE OUT
		' ===================================================================================

		' Shoulder dart point
		If gbBackShoulderDart Then

			dpP0.X = -gdBodyWidth
			dpP0.Y = 0
			' The distance of 3 is provisional. The point is moved to BShoulderDartLength from
			' ArmscyeTop at the end.
			Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)


			Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)

			LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)


			Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)

			' Locate right leg to left leg
			Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

			' Calculate dart angle
			dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

			' Extend shoulderline to BACK SHLDR point
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
			LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)

			' Find where leftleg hits side seam
			FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
			Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

			' Recalculate left leg and right vertical length
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
			Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
			dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)


			' End of dart
			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
			LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, -dAngle, gdpBShldPt)


			' Start with P0 - arc radius from shoulder dart point
			dpP0.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
			dpP0.Y = gdpBShldPt.Y - 5 + udtSetting.BChestLevel - udtSetting.Armdrop

			' P1 - extra length arc radius from shoulder dart point
			dpP1.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
			' P0 and P1 of the arc differ only by 1.5 in Y.
			dpP1.Y = gdpBShldPt.Y - 6.5 + udtSetting.BChestLevel - udtSetting.Armdrop

			P0.X = 0
			P0.Y = gdpBShoulderDtPt.Y

			FindArcInt(gdpBShoulderDtPt, P0, gdpBShldPt, dpP0, dpP1, gdpLeftBackDt, P0, lReturnVal)

			LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
			LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)


			' Calculate midpoint of dart
			LocateMid(gdpLeftBackDt, gdpRightBackDt, ArmscyeTop)
			' Change dart length to TRUE length
			Locate(ArmscyeTop, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)

		End If

	End Sub

	Friend Sub GetChest(ByRef FChest As Double, ByRef BChest As Double)

		Dim xtra As Double = 0

		' Front and back each start as a quarter of chest plus ease, scaled by StretchReduction.
		' With 36 + 4 and 0.9: 40 / 4 * 0.9 = 9.
		FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
		BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction

		' 06-05-2013 For Empire, dart is split front and back
		' This of course is only done if the Front is NOT split for a Sweatshirt yoke
		' 09-09-2016 Ribbing Inset - also ensure that the Ribbing is fully extended
		' 09-09-2016 Note: remove any extra Chest front because it is Trued
		' 12-05-2018 Stop if waist should follow hip
		FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
		BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

		' With WaistFit 3, chest and hip take the larger of the two quarters on both front and
		' back, so the side seam runs straight.
		If udtStyle.WaistFit = 3 Then

			If FHip > FChest Then
				FChest = FHip
				BChest = BHip
			ElseIf FChest > FHip Then
				FHip = FChest
				BHip = BChest
			Else
				FChest = FHip
				BChest = BHip
			End If

		Else

			If gbFBSplit Then

				' This back chest uses the under bust plus 4 with no StretchReduction. The
				' remainder of the full quarter goes to the front, never below 0. With ChestCir
				' 38, UnderBust 32 and ease 2: back 9.5, extra 10 - 9.5 = 0.5.
				BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
				xtra = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest

				'09-09-2016

				If xtra < 0 Then xtra = 0

				FChest += xtra

			End If

		End If

		' Ensure that if SideArmPoint is inserted to the FChest, move to back chest
		If udtSetting.SideArmPoint > 0 Then
			FChest += udtSetting.SideArmPoint
			BChest -= udtSetting.SideArmPoint
		ElseIf udtSetting.SideArmPoint < 0 Then
			FChest += udtSetting.SideArmPoint
			BChest += Math.Abs(udtSetting.SideArmPoint)
		End If


		' Ensure that if SideHipPoint is inserted to the FHip, move to back Hip
		If udtSetting.SideHipPoint > 0 Then
			FHip += udtSetting.SideHipPoint
			BHip -= udtSetting.SideHipPoint
		ElseIf udtSetting.SideHipPoint < 0 Then
			FHip += udtSetting.SideHipPoint
			BHip += Math.Abs(udtSetting.SideHipPoint)
		End If


		' Used for measurement list
		gdFrontChest = FChest
		gdBackChest = BChest
		gdFrontHip = FHip
		gdBackHip = BHip

	End Sub

	Friend Sub GetWaist(ByRef FWaist As Double, ByRef BWaist As Double)

		FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
		BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction

		' Only half of SideWaistPoint moves, unlike the chest and hip points which move the full
		' amount. A value of 1 gives front +0.5 and back -0.5.
		If udtSetting.SideWaistPoint > 0 Then
			FWaist += udtSetting.SideWaistPoint / 2
			BWaist -= udtSetting.SideWaistPoint / 2
		ElseIf udtSetting.SideWaistPoint < 0 Then
			FWaist += udtSetting.SideWaistPoint / 2
			BWaist += Math.Abs(udtSetting.SideWaistPoint / 2)
		End If

	End Sub

	''' <summary>
	''' Besides FHip and BHip, this also rewrites the module FChest and BChest and the four gd
	''' measurement globals, the same way GetChest does.
	''' </summary>
	Friend Sub GetHip(ByRef FHip As Double, Optional ByRef BHip As Double = 0)

		Dim xtra As Double = 0

		FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
		BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
		FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
		BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

		' 06-05-2013 For Empire, dart is split front and back
		' This of course is only done if the Front is NOT split for a Sweatshirt yoke
		' 09-09-2016 Ribbing Inset - also ensure that the Ribbing is fully extended
		' 09-09-2016 Note: remove any extra Chest front because it is Trued
		' 12-05-2018 Stop if waist should follow hip
		If udtStyle.WaistFit = 3 Then

			If FHip > FChest Then
				FChest = FHip
				BChest = BHip
			ElseIf FChest > FHip Then
				FHip = FChest
				BHip = BChest
			Else
				FChest = FHip
				BChest = BHip
			End If

		Else

			If gbFBSplit Then

				BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
				xtra = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest

				'09-09-2016

				If xtra < 0 Then xtra = 0

				FChest += xtra

			End If

		End If

		' Ensure that if SideArmPoint is inserted to the FChest, move to back chest
		If udtSetting.SideArmPoint > 0 Then
			FChest += udtSetting.SideArmPoint
			BChest -= udtSetting.SideArmPoint
		ElseIf udtSetting.SideArmPoint < 0 Then
			FChest += udtSetting.SideArmPoint
			BChest += Math.Abs(udtSetting.SideArmPoint)
		End If


		' Ensure that if SideHipPoint is inserted to the FHip, move to back Hip
		If udtSetting.SideHipPoint > 0 Then
			FHip += udtSetting.SideHipPoint
			BHip -= udtSetting.SideHipPoint
		ElseIf udtSetting.SideHipPoint < 0 Then
			FHip += udtSetting.SideHipPoint
			BHip += Math.Abs(udtSetting.SideHipPoint)
		End If

		' Used for measurement list
		gdFrontChest = FChest
		gdBackChest = BChest
		gdFrontHip = FHip
		gdBackHip = BHip


	End Sub

	Friend Function CalcSheathBackSideseam() As Double
		Dim BackMeasWaistEase, BackMeasChestEase, BackMeasHipEase, XX, HalfChest As Double

		' BACK ONLY
		Depth = udtMeas.Cb / 2

		If gbFBSplit Then
			'Back if FB split half of U/B + 4 inches for CHEST

			BChest = (udtMeas.UnderBust + 4 + BackMeasChestEase) / 4
			'difference between chest size & U/B will be on the front chest
			XX = ((udtMeas.ChestCir + BackMeasChestEase) / 4) - BChest
			If XX < 0 Then XX = 0
		Else
			BChest = (udtMeas.ChestCir + BackMeasChestEase) / 4
		End If

		FChest = (udtMeas.ChestCir + BackMeasChestEase) / 4 + XX

		FWaist = (udtMeas.WaistCir + BackMeasWaistEase) / 4 + 0.375
		BWaist = (udtMeas.WaistCir + BackMeasWaistEase) / 4 - 0.375

		FHip = (udtMeas.HipCir + BackMeasHipEase) / 4 + 0.5
		BHip = (udtMeas.HipCir + BackMeasHipEase) / 4 - 0.5

		'BODY POINTS
		HalfChest = (udtMeas.ChestCir + BackMeasChestEase) / 2

		'DISTANCE FROM NECK TO CHEST and HIP lines

		'measures for SWOOP......## revised 7/3/14
		Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625

		Fb = Cb + 1

		'SHOULDER POINTS
		Bsw = udtMeas.BWidth / 2
		Blade = Bsw - 0.5
		Neck = (udtMeas.NeckCir + 1) / 2
		' Quarter of the neck circumference plus 1, less 0.5. With NeckCir 15: (15 + 1) / 2 = 8,
		' then (8 - 1) / 2 = 3.5.
		Neck = (Neck - 1) / 2
		' Needs gdBSlope >= BWidth / 2, otherwise the root is NaN. With gdBSlope 10 and BWidth 16:
		' Sqrt(100 - 64) = 6.
		BShHt = Math.Sqrt((gdBSlope ^ 2) - ((udtMeas.BWidth / 2) ^ 2))

		'6/2/13
		'height of backshoulder level(from the chest line= Depth + 1)
		BladeLevel = BShHt - 3.5

		'revised 7/3/14
		BladeLevel2 = BShHt - ((BShHt - Depth) * 0.7)

		'BACK SHOULDER - NECK
		BShldNeck.X = HalfChest - Neck
		BShldNeck.Y = Fb

		'BACK SHOULDER - ARMSCYE
		BShldArm.X = HalfChest - Bsw
		BShldArm.Y = BShHt

		FSideWaist.X = -(HalfChest - BWaistDart - BWaist)
		FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2

		'ARMDEPTH POINT - Depends on Chest and Waist
		FArmDepth.X = -(HalfChest - BChest)
		FArmDepth.Y = Depth

		gdpBShldPt.X = -(HalfChest - Bsw)
		gdpBShldPt.Y = BShHt

		LegLength = LINELENGTH(FArmDepth, FSideWaist)
		LinePt(FSideWaist, FArmDepth, LegLength, gdRAngle, P1)

		dpP0.X = -(HalfChest - (BHip - 0.75))
		dpP0.Y = 0
		dpP1.X = -HalfChest
		dpP1.Y = 0
		FindInt(dpP0, dpP1, P1, FSideWaist, P0)

		' If the first intersection lands beyond -HalfChest, P1 is raised 0.1 and the intersection
		' is taken once more. There is no further retry.
		If P0.X < dpP1.X Then
			P1.Y += 0.1
			FindInt(dpP0, dpP1, P1, FSideWaist, P0)
		End If

		dpP0.X = -(HalfChest - Blade)
		dpP0.Y = BladeLevel2 - udtSetting.Armdrop

		dAngle = CalcAngle(dpP0, FSideWaist, P0)

		dAngle /= 2

		' ####################################

		dpP0.X = -(HalfChest - Blade)
		dpP0.Y = BladeLevel2 - udtSetting.Armdrop


		' ####################################

		LegLength = LINELENGTH(dpP0, FArmDepth)

		' When the hip point lies at or right of FArmDepth.X, the arm depth point is left
		' unrotated.
		If -(HalfChest - (BHip - 0.75)) >= FArmDepth.X Then
		Else
			LinePt(dpP0, FArmDepth, LegLength, -dAngle, FArmDepth)
		End If


		' ####################################

		dpP0.X = -(HalfChest - (BHip - 0.75))
		dpP0.Y = 0

		' Do not restore Fwaist and BWaist here
		CalcSheathBackSideseam = LINELENGTH(FArmDepth, dpP0)

	End Function

	Friend Sub CalcSheathSideBustDart(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)
		Dim SideDartAngle As Double
		Dim FrontWaist As Double
		Dim SideDartOverride As Double
		Dim WaistDartAngle As Double
		Dim ChestPt As Point2d

		BustCupAdjustment(BustAdj)
		GetFrontDartPoint(DartPoint, dpP1)
		GetChest(FChest, BChest)
		GetWaist(FrontWaist, BWaist)
		GetHip(FHip, BHip)

		' Get the side waist point
		GetFrontSideWaist(FChest, FrontWaist, FHip, FSideWaist)


		'calculate waistline points
		Depth = udtMeas.Cb / 2
		FArmDepth.X = -FChest
		FArmDepth.Y = Depth

		ChestPt.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
		ChestPt.Y = gdpFShldPt.Y - (gdpFShldPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

		' This overwrites module FChest, BChest, FWaist, BWaist, Depth and DartLength. GetHip
		' straight after sets FChest and BChest back to the values used above.
		CalcWaistDartAngle(WaistLeftDart, WaistRightDart, SideDartAngle)
		GetHip(FHip, BHip)

		' Half of the waist dart angle is used to open the side dart.
		SideDartAngle /= 2

		'Create the Top side of the dart
		dpP1.X = DartPoint.X - 1
		dpP1.Y = DartPoint.Y
		FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
		DartLength = LINELENGTH(DartPoint, SideTop)
		LinePt(DartPoint, SideTop, DartLength, SideDartAngle, SideBottom)

		' Move Waist points down to account for angled darts
		LegLength = LINELENGTH(WaistLeftDart, DartPoint)
		LinePt(DartPoint, WaistLeftDart, LegLength, SideDartAngle, WaistLeftDart)
		LegLength = LINELENGTH(FSideWaist, DartPoint)
		LinePt(DartPoint, FSideWaist, LegLength, SideDartAngle, FSideWaist)

		'since waistline is an issue for hips and leg spino
		SideTop.Y += (BustAdj * 2)

		Locate(DartPoint, SideTop, (DartLength + BustAdj / 2), SideTop)
		Locate(DartPoint, SideBottom, (DartLength + BustAdj / 2), SideBottom)


		Select Case udtStyle.FDarts
			Case 2

				' Get the side waist point
				GetFrontSideWaist(FChest, FrontWaist, FHip, FSideWaist)

				WaistDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
				LocateMid(FSideWaist, SideBottom, SideBottom)

				LegLength = LINELENGTH(SideBottom, DartPoint)
				LinePt(DartPoint, SideBottom, LegLength, -WaistDartAngle / 2, SideTop)

		End Select

		' This takes off the side waist Y that is current at this point: rotated, or 0 if the Case
		' 2 branch reset it.
		SideBottom.Y -= FSideWaist.Y

		' Get the side waist point
		GetFrontSideWaist(FChest, FrontWaist, FHip, FSideWaist)

		dAngle = CalcAngle(DartPoint, SideTop, SideBottom)

		' Calculate Mid line
		' Need new FArmDepth point because 5/8" of dart moves armscye up
		dpP0.X = FArmDepth.X
		dpP0.Y = FArmDepth.Y + (BustAdj * 2)
		LegLength = LINELENGTH(dpP0, DartPoint)

		' LINETO LINE
		LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
		FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)


		' Return Waist to U/B
		If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X

		' Calc angle of dart side if measurement was over or under the default
		If udtSetting.DartOverride Then
			' The override is doubled before it is converted to an angle about DartPoint and
			' ChestPt.
			SideDartOverride = INCHtoRAD(DartPoint, ChestPt, udtSetting.DartOverride * 2)

			LegLength = LINELENGTH(DartPoint, SideTop)
			LinePt(DartPoint, SideTop, LegLength, -SideDartOverride, SideTop)
		End If

		' Keep width the same this way
		LegLength = LINELENGTH(DartPoint, SideBottom)
		' The top leg is set to the length of the bottom leg so both sides of the dart sew to the
		' same length.
		Locate(DartPoint, SideTop, LegLength, SideTop)

		SideTopLength = LINELENGTH(FArmDepth, SideTop)
		SideBottomLength = LINELENGTH(SideBottom, FSideWaist)


		' When the seam below the dart is under 2.5, both legs turn by a quarter of the dart
		' angle, a half turn in total, which moves the dart up the side.
		If SideBottomLength < 2.5 Then
			WaistDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
			LegLength = LINELENGTH(DartPoint, SideTop)
			LinePt(DartPoint, SideTop, LegLength, -(WaistDartAngle / 4), SideTop)
			LegLength = LINELENGTH(DartPoint, SideBottom)
			LinePt(DartPoint, SideBottom, LegLength, -(WaistDartAngle / 4), SideBottom)
		End If

		LocateMid(SideTop, SideBottom, SideDartCenter)


		' Calculated dart point for draping
		' Vertical line down from front dart point at 5/8" + dart depth
		' Up line from side waist point at 1.5" (from side waist)

		dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
		LegLength = LINELENGTH(DartPoint, SideBottom)
		' The point is mirrored about the bottom leg with an angle of PI - dAngle. The dart centre
		' is then where that line crosses the bisector.
		LinePt(SideBottom, DartPoint, LegLength, Math.PI - dAngle, P4)
		FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
		Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

		' Moved down by amount selected for ARMDROP
		If udtSetting.Armdrop Then
			Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)
		End If

		If udtSetting.DartOverride Then
			LegLength = LINELENGTH(DartPoint, FArmDepth)
			LinePt(DartPoint, FArmDepth, LegLength, -SideDartOverride, FArmDepth)
		End If

	End Sub

	Friend Sub CalcSheathSideBustDartORIG(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)
		Dim SideDartAngle As Double = 0
		Dim FrontWaist As Double = 0
		Dim WaistDartAngle As Double = 0
		Dim SideDartOverride As Double = 0
		Dim ChestPt As Point2d
		Dim DartPoint As Point2d

		BustCupAdjustment(BustAdj)
		GetFrontDartPoint(DartPoint, dpP1)
		GetChest(FChest, BChest)
		GetWaist(FrontWaist, BWaist)
		GetHip(FHip, BHip)


		'calculate waistline points
		Depth = udtMeas.Cb / 2
		ChestPt.X = -(udtMeas.FWidth / 2 - 0.25) + udtSetting.FChestWidth
		ChestPt.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + (BustAdj * 2)
		FArmDepth.X = -FChest
		FArmDepth.Y = Depth

		CalcWaistDartAngle(WaistLeftDart, WaistRightDart, SideDartAngle)

		SideDartAngle /= 2

		'Create the Top side of the dart
		dpP1.X = DartPoint.X - 1
		dpP1.Y = DartPoint.Y
		' FSideWaist is used as the caller passed it. It is only recomputed by GetFrontSideWaist
		' at the end.
		FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
		DartLength = LINELENGTH(DartPoint, SideTop)

		'find sidebottom
		LinePt(DartPoint, SideTop, DartLength, SideDartAngle, SideBottom)

		' Move Waist points down to account for angled darts
		LegLength = LINELENGTH(WaistLeftDart, DartPoint)
		LinePt(DartPoint, WaistLeftDart, LegLength, SideDartAngle, WaistLeftDart)

		'since waistline is an issue for hips and leg spino
		SideTop.Y += (BustAdj * 2)

		Locate(DartPoint, SideTop, (DartLength + BustAdj / 2), SideTop)
		Locate(DartPoint, SideBottom, (DartLength + BustAdj / 2), SideBottom)
		SideBottom.Y -= FSideWaist.Y

		dAngle = CalcAngle(DartPoint, SideTop, SideBottom)

		' Calculate Mid line
		' Need new FArmDepth point because 5/8" of dart moves armscye up
		dpP0.X = FArmDepth.X
		dpP0.Y = FArmDepth.Y + (BustAdj * 2)
		LegLength = LINELENGTH(dpP0, DartPoint)

		' LINETO LINE
		LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
		FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

		' Return Waist to U/B
		If udtStyle.WaistFit = 3 Then FSideWaist.X = SideBottom.X

		' Only FDarts 100 turns the top leg here, by a quarter of the waist dart angle.
		If udtStyle.FDarts = 100 Then
			dAngle = SideDartAngle / 2
			LegLength = LINELENGTH(DartPoint, SideTop)
			LinePt(DartPoint, SideTop, LegLength, dAngle, SideTop)
		End If

		' Half of waistline is 1 away from dartpt at side seam
		Select Case udtStyle.FDarts
			Case 2

				WaistDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)

				LocateMid(FSideWaist, SideBottom, SideBottom)

				LegLength = LINELENGTH(SideBottom, DartPoint)

				' Unlike CalcSheathSideBustDart, the full waist dart angle is used here rather
				' than half.
				LinePt(DartPoint, SideBottom, LegLength, -WaistDartAngle, SideTop)

		End Select

		' Calc angle of dart side if measurement was over or under the default
		If udtSetting.DartOverride Then
			SideDartOverride = INCHtoRAD(DartPoint, ChestPt, udtSetting.DartOverride * 2)
			LegLength = LINELENGTH(DartPoint, SideTop)
			LinePt(DartPoint, SideTop, LegLength, -SideDartOverride, SideTop)
		End If

		' Keep width the same this way
		LegLength = LINELENGTH(DartPoint, SideBottom)
		Locate(DartPoint, SideTop, LegLength, SideTop)

		SideTopLength = LINELENGTH(FArmDepth, SideTop)
		SideBottomLength = LINELENGTH(SideBottom, FSideWaist)


		If SideBottomLength < 2.5 Then
			WaistDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
			LegLength = LINELENGTH(DartPoint, SideTop)
			LinePt(DartPoint, SideTop, LegLength, -(WaistDartAngle / 4), SideTop)
			LegLength = LINELENGTH(DartPoint, SideBottom)
			LinePt(DartPoint, SideBottom, LegLength, -(WaistDartAngle / 4), SideBottom)
		End If


		SideDartCenter = LocateMid1(SideTop, SideBottom)

		' Calculated dart point for draping
		' Vertical line down from front dart point at 5/8" + dart depth
		' Up line from side waist point at 1.5" (from side waist)

		dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)
		LegLength = LINELENGTH(DartPoint, SideBottom)
		LinePt(SideBottom, DartPoint, LegLength, Math.PI - dAngle, P4)
		FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
		Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)


		' Moved down by amount selected for ARMDROP
		If udtSetting.Armdrop Then
			Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)
		End If

		If udtSetting.DartOverride Then
			LegLength = LINELENGTH(DartPoint, FArmDepth)
			LinePt(DartPoint, FArmDepth, LegLength, -SideDartOverride, FArmDepth)
		End If

		' Rta: Moved to a later step
		GetFrontSideWaist(FChest, FrontWaist, FHip, FSideWaist)


	End Sub

	''' <summary>
	''' The point parameters are ByVal, so the left-side points stay as passed. Mirrored copies are
	''' made by negating X, then turned about FUDartPoint by -SideDartAngle.
	''' </summary>
	Friend Sub CalcSheathAsymmetricDarts(SideTop As Point2d, SideBottom As Point2d, FUDartPoint As Point2d, SideDartAngle As Double, FArmDepth As Point2d, FSideWaist As Point2d, ArmscyeBottom As Point2d, LArmMid As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RArmscyeBottom As Point2d, ByRef RLArmMid As Point2d, ByRef RFArmDepth As Point2d, ByRef RFSideWaist As Point2d, ByRef RFUDartpoint As Point2d)
		Dim RSideTop, RSideBottom As Point2d

		RFUDartpoint.X = -FUDartPoint.X
		RFUDartpoint.Y = FUDartPoint.Y
		RSideTop.X = -SideTop.X
		RSideTop.Y = SideTop.Y
		RSideBottom.X = -SideBottom.X
		RSideBottom.Y = SideBottom.Y

		RArmscyeBottom.X = -ArmscyeBottom.X
		RArmscyeBottom.Y = ArmscyeBottom.Y
		RLArmMid.X = -LArmMid.X
		RLArmMid.Y = LArmMid.Y
		RFArmDepth.X = -FArmDepth.X
		RFArmDepth.Y = FArmDepth.Y
		RFSideWaist.X = -FSideWaist.X
		RFSideWaist.Y = FSideWaist.Y

		LegLength = LINELENGTH(RArmscyeBottom, FUDartPoint)
		LinePt(FUDartPoint, RArmscyeBottom, LegLength, -SideDartAngle, RArmscyeBottom)
		LegLength = LINELENGTH(RLArmMid, FUDartPoint)
		LinePt(FUDartPoint, RLArmMid, LegLength, -SideDartAngle, RLArmMid)
		LegLength = LINELENGTH(RFArmDepth, FUDartPoint)
		LinePt(FUDartPoint, RFArmDepth, LegLength, -SideDartAngle, RFArmDepth)
		LegLength = LINELENGTH(RFSideWaist, FUDartPoint)
		LinePt(FUDartPoint, RFSideWaist, LegLength, -SideDartAngle, RFSideWaist)
		LegLength = LINELENGTH(RFUDartpoint, FUDartPoint)
		LinePt(FUDartPoint, RFUDartpoint, LegLength, -SideDartAngle, RFUDartpoint)

		LegLength = LINELENGTH(SideTop, RFUDartpoint)
		' The French dart legs are turned about the mirrored dart point, in the opposite direction
		' to the mirror step.
		LinePt(RFUDartpoint, SideTop, LegLength, SideDartAngle, FrenchTop)
		LegLength = LINELENGTH(FrenchTop, RFUDartpoint)
		LinePt(RFUDartpoint, FrenchTop, LegLength, SideDartAngle, FrenchBottom)


	End Sub

	Friend Sub CalcIntersectingFrontDarts(SideTop As Point2d, SideBottom As Point2d, FUDartPoint As Point2d, SideDartAngle As Double, FArmDepth As Point2d, FSideWaist As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RFSideWaist As Point2d, ByRef LeftDartLeg As Point2d, ByRef RightDartLeg As Point2d, ByRef CfInt As Point2d)

		Dim RSideTop, RSideBottom, RFUDartpoint As Point2d
		Dim SideSeamPt As Double = 0
		Dim pt0, pt1 As Point2d

		pt0.X = 0
		pt0.Y = udtMeas.Cf
		pt1.X = 0
		pt1.Y = 0

		RFUDartpoint.X = -FUDartPoint.X
		RFUDartpoint.Y = FUDartPoint.Y
		RSideTop.X = -SideTop.X
		RSideTop.Y = SideTop.Y
		RSideBottom.X = -SideBottom.X
		RSideBottom.Y = SideBottom.Y
		RFSideWaist.X = -FSideWaist.X
		RFSideWaist.Y = FSideWaist.Y

		' CfInt is where the centre front line, X = 0 from Cf down to 0, meets the line from the
		' mirrored dart point to the side waist.
		FindInt(pt0, pt1, RFUDartpoint, FSideWaist, CfInt)

		LegLength = LINELENGTH(CfInt, FUDartPoint)
		LinePt(FUDartPoint, CfInt, LegLength, -SideDartAngle, LeftDartLeg)

		LegLength = LINELENGTH(FSideWaist, FUDartPoint)
		LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FrenchTop)

		LegLength = LINELENGTH(RFSideWaist, RFUDartpoint)
		LinePt(RFUDartpoint, RFSideWaist, LegLength, SideDartAngle, RFSideWaist)

		LegLength = LINELENGTH(CfInt, RFUDartpoint)
		LinePt(RFUDartpoint, CfInt, LegLength, SideDartAngle, RightDartLeg)

		LegLength = LINELENGTH(FSideWaist, RFUDartpoint)
		LinePt(RFUDartpoint, FSideWaist, LegLength, SideDartAngle, FrenchBottom)




	End Sub

	''' <summary>
	''' Writes many module fields as well as the three outputs, including Ff, Depth, BodyWidth,
	''' FChest, BChest, FWaist, BWaist, FSideWaist, DartLength and P0.
	''' </summary>
	Friend Sub CalcWaistDartAngle(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistDartAngle As Double)
		Dim Hipline As Double

		Dim ChestCir As Double = udtMeas.ChestCir
		Dim WaistCir As Double = udtMeas.WaistCir


		' The waist is capped 6 below the chest. Chest 36 and waist 32 gives 30.
		If WaistCir > ChestCir - 6 Then WaistCir = ChestCir - 6

		'BODY POINTS
		Ff = udtMeas.Cb + 1
		Depth = udtMeas.Cb / 2
		BodyWidth = udtMeas.ChestCir / 2

		'CALIDATE CHEST & BACK
		FChest = ChestCir / 4
		BChest = FChest

		'ADJUSTMENT FOR CURVE = CURVE POINT WIDTH STITCH
		'0.375 is half of the fabric(minus 5/8 gives 3/8") = 0.1875 and quarter of fabric(minus 9/16 gives 3/16") = 0.09375
		'********************************************************************************

		BWaist = WaistCir / 4 - (0.375)
		FWaist = WaistCir / 4 + (0.375)

		'ADJUSTMENT FOR CURVE = CURVE POINT WIDTH STITCH
		'********************************************************************************

		Cwd = udtMeas.BustPoint - 0.25

		'measures for SWOOP
		Dim BustPt As Point2d

		' Since Depth is Cb / 2, Hipline is always 1, and FSideWaist.Y is 0.625.
		Hipline = Depth + 1 - udtMeas.Cb / 2

		BustPt.X = -udtMeas.BustPoint
		BustPt.Y = udtMeas.Cb + 1 - udtMeas.BustDepth

		If Cwd >= udtMeas.BustPoint Then
			Cwd = BustPt.X - 0.125
		End If

		BWaistDart = 0.5

		'ARMDEPTH POINT - Depends on Chest and Waist
		FSideWaist.X = -(BodyWidth - BWaist - BWaistDart)
		FSideWaist.Y = Hipline - 0.375

		FWaistToSide = FWaist - Cwd

		WaistRightDart.X = -Cwd
		WaistRightDart.Y = 0
		DartLength = LINELENGTH(BustPt, WaistRightDart)

		' P0 lies FWaistToSide from FSideWaist toward the right dart leg. The left leg is then set
		' to the same length from the bust point as the right leg.
		Locate(FSideWaist, WaistRightDart, FWaistToSide, P0)
		Locate(BustPt, P0, DartLength, WaistLeftDart)
		WaistDartAngle = CalcAngle(BustPt, WaistLeftDart, WaistRightDart)

	End Sub

	Friend Sub TrueSideDartEnd(SideDartCenter As Point2d, SideDartPt As Point2d, SideTop As Point2d, SideBottom As Point2d)

		DrawDartCenter(SideDartCenter, SideDartPt)
		AddLineBP(SideTop, SideDartCenter)
		AddLineBP(SideBottom, SideDartCenter)

	End Sub

	Friend Sub TrueDartEnd(ByRef DartTop As Point2d, ByRef DartBottom As Point2d, ByRef IntPt As Point2d, ByRef DartPoint As Point2d, ByRef DartPt As Point2d)
		Dim DartCenter As Point2d


		' DART END (BACK OF DART)
		LocateMid(DartTop, DartBottom, DartCenter)
		' FDarts 7 uses the fixed gdRAngle in place of the measured angle at the dart bottom.
		If udtStyle.FDarts = 7 Then
			dAngle = gdRAngle
		Else
			dAngle = CalcAngle(DartBottom, DartPoint, IntPt)
		End If
		LegLength = LINELENGTH(DartPoint, DartBottom)
		LinePt(DartBottom, DartPoint, LegLength, Math.PI - dAngle, P4)
		FindInt(DartPoint, DartCenter, DartBottom, P4, DartCenter)
		Locate(DartPoint, DartCenter, udtSetting.UFDartLength, DartPt)
		DrawDartCenter(DartCenter, DartPt)
		AddLineBP(DartTop, DartCenter)
		AddLineBP(DartBottom, DartCenter)

	End Sub

	Friend Sub TrueWaistDartEnd(ByRef WaistDartPt As Point2d, ByRef WaistDartCenter As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)

		DrawDartCenter(WaistDartPt, WaistDartCenter)
		AddLineBP(WaistRightDart, WaistDartCenter)
		AddLineBP(WaistLeftDart, WaistDartCenter)

	End Sub

	''' <summary>
	''' HemAllowance is ByRef. Branches that assign nothing leave the caller's value in place, for
	''' example Tunic length with component flag 1, 2 or 3.
	''' </summary>
	Friend Sub GetHemAllowance(ByRef HemAllowance As Double)

		' Get Hem Allowance
		Select Case giGarmentType

			Case GarmentTypes.Coat ' Coat

				Select Case udtStyle.ULength
					Case 0 ' Shoulder Length

						Select Case udtStyleText.UStyle
							Case "Oversized Kimono"
								Select Case giComponentFlag ' Cape
									Case 5
										HemAllowance = udtSetting.HemWidth
									Case Else
										HemAllowance = udtSetting.SeamAll
								End Select
							Case "Belissima Cape"
								HemAllowance = udtSetting.SeamAll
							Case Else
								Select Case udtStyle.HemShape
									Case Shape.Curved, Shape.Dip
										HemAllowance = udtSetting.HemWidth
									Case Else
										HemAllowance = udtSetting.SeamAll
								End Select
						End Select

					Case 1 ' Jacket Length

						Select Case udtStyle.HemShape
							Case Shape.Curved, Shape.Dip
								' Component flags other than 1, 2, 3 and 5 leave HemAllowance
								' unchanged here.
								Select Case giComponentFlag ' Cape
									Case 1, 2, 3
										HemAllowance = udtSetting.SeamAll
									Case 5
										HemAllowance = udtSetting.HemWidth
								End Select
							Case Else
								HemAllowance = udtSetting.SeamAll
						End Select


					Case 2 ' Tunic Length

						Select Case giComponentFlag ' Cape
							Case 1, 2, 3
							Case Else
								Select Case udtStyle.HemShape
									Case Shape.Curved, Shape.Dip
										HemAllowance = udtSetting.HemWidth
									Case Else
										HemAllowance = udtSetting.SeamAll
								End Select
						End Select


					Case 3 ' Dress Length

						Select Case giComponentFlag ' Cape
							Case 1, 2, 3
								HemAllowance = udtSetting.SeamAll
							Case Else
								Select Case udtStyle.HemShape
									Case Shape.Curved, Shape.Dip
										HemAllowance = udtSetting.HemWidth
									Case Else
										HemAllowance = udtSetting.SeamAll
								End Select
						End Select

					Case 4 ' Full Length

						' Only flags 1 to 3 and 5 set a value for full length coats.
						Select Case giComponentFlag ' Cape
							Case 1, 2, 3
								HemAllowance = udtSetting.SeamAll
							Case 5
								Select Case udtStyle.HemShape
									Case Shape.Curved, Shape.Dip
										HemAllowance = udtSetting.HemWidth
									Case Else
										HemAllowance = udtSetting.SeamAll
								End Select
						End Select

				End Select

			Case GarmentTypes.Skirt ' Skirts

				Select Case udtStyle.HemShape

					' 02-09-2017 Allow hemming on CURVED and DIP line only
					' Note: This will have an effect on Sheath and ColumnAsymmetricHem
					' Also ColumnAsymmetric which makes Asym' hem for a Dip shape
					Case Shape.Curved, Shape.Dip
						' Any hemline treatment forces SeamAll on curved and dip skirts, ahead of
						' the style name check.
						If udtStyle.HemlineTreatment > 0 Then
							' Good for Wrap and Ribbing Inset
							HemAllowance = udtSetting.SeamAll
						Else
							Select Case udtStyleText.LStyle
								Case "Scarf Hem"
									If udtSetting.FlareDepth = 0 Then
										HemAllowance = udtSetting.SeamAll
									Else
										HemAllowance = udtSetting.HemWidth
									End If
								Case Else
									HemAllowance = udtSetting.HemWidth
							End Select
						End If
					Case Else
						HemAllowance = udtSetting.SeamAll
				End Select

			Case GarmentTypes.Flare

				' Flare is seamall probably for all garments...
				HemAllowance = udtSetting.SeamAll


			Case Else
				Select Case udtStyleText.UStyle
					Case "Corset 1" : HemAllowance = udtSetting.SeamAll
					Case "Caftan", "Oversized", "Oversized Shirt", "Bolero Vest", "Jeans", "Bolero", "Ribbing Inset" : HemAllowance = udtSetting.SeamAll
					Case "Tie Front" : HemAllowance = 0
					Case Else

						Select Case udtStyle.HemShape
							Case Shape.Curved, Shape.Dip
								Select Case giComponentFlag
									Case 2, 3 : HemAllowance = udtSetting.SeamAll
									Case 1, 5 : HemAllowance = udtSetting.HemWidth
								End Select
							Case Else
								HemAllowance = udtSetting.SeamAll
						End Select

				End Select
		End Select

		' ==============================================
		' Style/SubStyle Name - OVERRIDE
		' Note: This code overrides all other references
		' ==============================================
		Select Case udtStyleText.LStyle
			Case "Wrap"
				Select Case udtStyle.SkirtWrapShape
					Case 1
						HemAllowance = udtSetting.HemWidth
					Case Else
						HemAllowance = udtSetting.SeamAll
				End Select

			Case "Scarf Hem", "Petticoat", "Side Drape"
				HemAllowance = udtSetting.SeamAll
		End Select

		' Scarf Hem, Inset or a Waistline Dart would take on the entire hem allowance
		Select Case giGarmentType
			Case GarmentTypes.Dress, GarmentTypes.Suit, GarmentTypes.Blouse
				Select Case udtStyle.FDarts

					' 03-05-2016 A waistline dart is much the same as a Ribbing Inset
					'             In this case
					Case 3
						HemAllowance = udtSetting.SeamAll

				End Select

		End Select

		If udtStyle.TrainStyle = 1 Then HemAllowance = udtSetting.SeamAll

		If udtStyleText.UStyle = "Wrap Dress" And udtStyle.HemShape = Shape.Dip Then
			HemAllowance = udtSetting.SeamAll
		End If

		' 22.06.2021 Ribbing inset hem allowance
		If udtStyle.HemlineTreatment > 0 And udtStyle.HemShape <> Shape.Straight Then
			HemAllowance = udtSetting.SeamAll
		End If

		If udtStyleText.UStyle = "Sweatshirt" Then HemAllowance = udtSetting.SeamAll

	End Sub

	Friend Sub CalcBackArmDepth(gdFSideseamLength As Double, BSideWaist As Point2d, ByRef BArmDepth As Point2d)

		' Get a new back armdepth
		' Note: we are not changing overall side seam length because that is used by &
		' not changed when we waistbust the back
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

		gdpBArmDepth.X = BArmDepth.X
		gdpBArmDepth.Y = BArmDepth.Y

	End Sub

	Friend Sub MeasureFrontWaistline(ByRef CfNeck As Point2d, ByRef CfHem As Point2d, ByRef FArmDepth As Point2d, ByRef SideHem As Point2d)

		' Need to measure the length here
		' Provide a line through waistline, cut 0.25" away from the USweater point at Neckline
		Locate(CfNeck, CfHem, CfNeck.Y, P0)
		dpP0.X = P0.X - 1
		dpP0.Y = P0.Y
		FindInt(dpP0, P0, FArmDepth, SideHem, Int1)
		gdFWaistLength = LINELENGTH(P0, Int1)
	End Sub

	Friend Sub MeasureBackWaistline(ByRef CbNeck As Point2d, ByRef CbHem As Point2d, ByRef gdpBArmDepth As Point2d, ByRef BSideHem As Point2d)

		' Need to measure the length here
		' Provide a line through waistline, cut 0.25" away from the USweater point at Neckline
		Locate(CbNeck, CbHem, CbNeck.Y, P0)
		dpP0.X = P0.X + 1
		dpP0.Y = P0.Y
		FindInt(dpP0, P0, gdpBArmDepth, BSideHem, Int1)
		gdBWaistLength = LINELENGTH(P0, Int1)
	End Sub

	Friend Sub GetFrontDartPoint(ByRef FUDartPoint As Point2d, ByRef FLDartPoint As Point2d)
		Dim FBustAdj As Double = 0

		BustCupAdjustment(FBustAdj)

		' =============
		' FRONT DARTS
		' =============

		Select Case giFBodySide

			Case 0 ' LEFT

				' Left and right differ only in the sign of X. Other giFBodySide values leave both
				' points unchanged.
				FUDartPoint.X = -(udtMeas.BustPoint)
				' With Cf 15, BustDepth 10 and no adjustment, this gives 15 + 2.75 - 10 = 7.75.
				FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + FBustAdj
				FLDartPoint.X = FUDartPoint.X
				FLDartPoint.Y = -(udtSetting.LFDartLength)


			Case 1 ' RIGHT

				FUDartPoint.X = udtMeas.BustPoint
				FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + FBustAdj
				FLDartPoint.X = FUDartPoint.X
				FLDartPoint.Y = -(udtSetting.LFDartLength)

		End Select

	End Sub

	Friend Sub GetBackDartPoint(ByRef BUDartPoint As Point2d, ByRef BLDartPoint As Point2d)
		Dim BWaist, BHip As Double
		Dim BCf, BTh, BWdHp As Double

		' Waistlines
		GetWaist(0, BWaist)
		GetHip(0, BHip)


		BCf = udtMeas.Cb / 2
		' BCf is Cb / 2, so BTh is always 1 and the upper point sits at Cb / 2 - 1 - UBDartLength.
		' With Cb 16 and UBDartLength 3 that is 4.
		BTh = (BCf + 1) - udtMeas.Cb / 2

		' Calculate waist darts
		Select Case giGarmentType

			Case GarmentTypes.Coat
				If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
					If udtStyle.NumBTorsoDarts > 0 Then
						' For Coat at ULength 2 or 3 the hip-to-waist difference is halved, not
						' divided by the dart count. With BHip 10.75 and BWaist 8: (10 - 8) / 2 =
						' 1.
						BWdHp = ((BHip - 0.75) - BWaist) / 2
					Else
						BWdHp = 0
					End If
				Else
					BWdHp = ((BHip - 0.75) - BWaist) / udtStyle.NumBTorsoDarts
				End If

			Case Else
				If udtStyle.NumBTorsoDarts > 0 Then
					BWdHp = ((BHip - 0.75) - BWaist) / udtStyle.NumBTorsoDarts
				Else
					BWdHp = 0
				End If

		End Select

		If udtStyle.NumBTorsoDarts > 0 Then

			Select Case giBBodySide

				' BACK DART POSITION POINTS
				Case 0 ' Left

					' Back left dart points are hard points and have to be the nice long ones (at Cb)
					BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWdHp / 2)
					BUDartPoint.Y = BCf - BTh - udtSetting.UBDartLength ' HAS to be the upper point near ARMDEPTH
					BLDartPoint.X = BUDartPoint.X
					BLDartPoint.Y = -(udtSetting.LBDartLength)

				Case 1 ' RIGHT

					' Right side points mirror the left about -gdBodyWidth: the offset is added
					' instead of subtracted.
					BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition + BWdHp / 2)
					BUDartPoint.Y = BCf - BTh - udtSetting.UBDartLength ' HAS to be the upper point near ARMDEPTH
					BLDartPoint.X = BUDartPoint.X
					BLDartPoint.Y = -(udtSetting.LBDartLength)

			End Select

		Else

			Select Case giBBodySide

				' BACK DART POSITION POINTS
				Case 0 ' Left

					' Back left dart points are hard points and have to be the nice long ones (at Cb)
					' Additional Back Darts are only required on Calc Asym Dart
					BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
					BUDartPoint.Y = BCf - BTh - udtSetting.UBDartLength ' HAS to be the upper point near ARMDEPTH
					BLDartPoint.X = BUDartPoint.X
					BLDartPoint.Y = -(udtSetting.LBDartLength)

				Case 1 ' RIGHT

					BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)
					BUDartPoint.Y = BCf - BTh - udtSetting.UBDartLength ' HAS to be the upper point near ARMDEPTH
					BLDartPoint.X = BUDartPoint.X
					BLDartPoint.Y = -(udtSetting.LBDartLength)

			End Select

		End If

	End Sub

	''' <summary>
	''' FSideWaist.Y is always 0. gdFrontWaist takes the dart width off only for WaistFit 2 and for
	''' garment types 3 and 5 under WaistFit 3.
	''' </summary>
	Friend Sub GetFrontSideWaist(FChest As Double, FWaist As Double, FHip As Double, ByRef FSideWaist As Point2d)
		Dim TriWidth As Double = 0

		If udtStyle.NumFTorsoDarts > 0 Then
			TriWidth = GetFrontDartWidth(FWaist, FHip)
		End If


		Select Case udtStyle.WaistFit

			Case 2
				' Align at Waist Ease
				' Place the Side Waist point x .75 inside the HIP value
				FSideWaist.X = -(FHip - 0.75)
				' With WaistFit 2 the side point sits 0.75 inside the hip. With FHip 10 and a 1
				' dart, the front waist is 10 - 0.75 - 1 = 8.25.
				gdFrontWaist = FHip - 0.75 - TriWidth

			Case 3
				' Align Waist with the Hip

				Select Case giGarmentType
					Case gtPants, gtSkirt
						FSideWaist.X = -FHip
						gdFrontWaist = FHip

					Case gtDress, gtJumpsuit ' 12.10.2020 Skirt with no Etension addition

						FSideWaist.X = -FHip
						gdFrontWaist = FHip - TriWidth

					Case Else
						FSideWaist.X = -FChest
						gdFrontWaist = FChest - TriWidth

				End Select

			Case Else
				If udtStyle.NumFTorsoDarts > 0 Then
					FSideWaist.X = -(FHip - 0.75)
				Else
					FSideWaist.X = -FWaist
				End If
				gdFrontWaist = FWaist

		End Select

		FSideWaist.Y = 0

	End Sub

	Friend Sub GetBackSideWaist(BChest As Double, BWaist As Double, BHip As Double, ByRef BSideWaist As Point2d)
		Dim TriWidth As Double = 0


		If udtStyle.NumBTorsoDarts > 0 Then
			TriWidth = GetBackDartWidth(BWaist, BHip)
		End If


		Select Case udtStyle.WaistFit

			Case 2
				' Align at Waist Ease
				' Place the Side Waist point x .75 inside the HIP value
				BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
				gdBackWaist = BHip - 0.75 - TriWidth

			Case 3
				' Align Waist with the Hip

				Select Case giGarmentType
					Case gtPants, gtSkirt
						BSideWaist.X = -(gdBodyWidth - BHip)
						gdBackWaist = BHip

					Case gtDress, gtJumpsuit ' 12.10.2020 Skirt with no Etension addition

						BSideWaist.X = -(gdBodyWidth - BHip)
						gdBackWaist = BHip - TriWidth

					Case Else
						BSideWaist.X = -(gdBodyWidth - BChest)
						gdBackWaist = BChest - TriWidth
				End Select

			Case Else
				If udtStyle.NumBTorsoDarts > 0 Then
					BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
				Else
					BSideWaist.X = -(gdBodyWidth - BWaist)
				End If
				gdBackWaist = BWaist

		End Select

		BSideWaist.Y = 0

	End Sub

	Friend Sub CalcEmpireFrontDarts(SideBottom As Point2d, FUDartPoint As Point2d, FrontFinLength As Double, FWaist As Double, FHip As Double, ByRef FSideWaist As Point2d)
		Dim CentreWaist As Point2d

		FWDart = GetFrontDartWidth(FWaist, FHip)

		CentreWaist.X = 0
		CentreWaist.Y = FrontFinLength
		' Only the height matters here. The two points give a horizontal line at FrontFinLength,
		' and the side waist is where the side seam crosses it.
		dpP0.X = -20
		dpP0.Y = FrontFinLength

		FindInt(SideBottom, FSideWaist, CentreWaist, dpP0, FSideWaist)

		' Calculate waistline darts
		If FWDart > 0 Then
			' The dart width is split evenly either side of the dart point: FWDart 1.5 puts the
			' legs 0.75 each side.
			WaistLeftDart.X = FUDartPoint.X - FWDart / 2
			WaistLeftDart.Y = 0
			WaistRightDart.X = FUDartPoint.X + FWDart / 2
			WaistRightDart.Y = 0

			' If Drape SKIRT so front and back waist are same
			' ====> 11.10.2016 Within an Empire dress the back can be longer than
			' the front ===>
			If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
				Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
				Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
			End If
		Else
			WaistLeftDart.X = FUDartPoint.X
			WaistRightDart.X = FUDartPoint.X
		End If


		' The Y values are forced to FrontFinLength after any Locate above, so only the X from
		' Locate is kept.
		FSideWaist.Y = FrontFinLength
		WaistRightDart.Y = FrontFinLength
		WaistLeftDart.Y = FrontFinLength

		Select Case giFBodySide

			Case 0

				gdpFSideWaist.X = FSideWaist.X
				gdpFSideWaist.Y = FSideWaist.Y

				gdpEmpireFRDart.X = WaistRightDart.X
				gdpEmpireFRDart.Y = WaistRightDart.Y

				gdpEmpireFLDart.X = WaistLeftDart.X
				gdpEmpireFLDart.Y = WaistLeftDart.Y

			Case 1

				' For the right side, X is negated before it is stored in the globals. The local
				' points keep the left-side sign.
				gdpFSideWaist.X = -FSideWaist.X
				gdpFSideWaist.Y = FSideWaist.Y

				gdpEmpireFRDart.X = -WaistRightDart.X
				gdpEmpireFRDart.Y = WaistRightDart.Y

				gdpEmpireFLDart.X = -WaistLeftDart.X
				gdpEmpireFLDart.Y = WaistLeftDart.Y

		End Select


	End Sub

	Friend Sub CalcEmpireBackDarts(BArmDepth As Point2d, BUDartPoint As Point2d, BackFinLength As Double, BWaist As Double, BHip As Double, ByRef BSideWaist As Point2d)

		BWDart = GetBackDartWidth(BWaist, BHip)

		' The side waist moves toward the arm depth only for ULength 2 or 3. Otherwise only its Y
		' is set below.
		If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
			Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
		End If

		If BWDart > 0 Then
			WaistLeftDart.X = BUDartPoint.X - BWDart / 2
			WaistLeftDart.Y = 0
			WaistRightDart.X = BUDartPoint.X + BWDart / 2
			WaistRightDart.Y = 0


			' If Drape SKIRT so front and back waist are same
			If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
				Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
				Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
			End If
		Else
			WaistLeftDart.X = BUDartPoint.X
			WaistRightDart.X = BUDartPoint.X
		End If

		BSideWaist.Y = BackFinLength
		WaistRightDart.Y = BackFinLength
		WaistLeftDart.Y = BackFinLength

		gdpBSideWaist.X = BSideWaist.X
		gdpBSideWaist.Y = BSideWaist.Y

		gdpEmpireBRDart.X = WaistRightDart.X
		gdpEmpireBRDart.Y = WaistRightDart.Y

		gdpEmpireBLDart.X = WaistLeftDart.X
		gdpEmpireBLDart.Y = WaistLeftDart.Y

	End Sub


End Module
