''' <summary>
''' All working points live at module level and are recomputed at the top of each routine. Routines
''' must run one at a time, and later ones read values such as gdFShLth that earlier ones left
''' behind.
''' </summary>
Module modSheathKimonoStyles
	' DESCRIPTION: This module contains the procedural code required to draw kimono styles

	Dim MidSidePt As Point2d, FWDart As Double, FTopWrist As Point2d, BLDartPoint As Point2d, FLDartPoint As Point2d, BUDartPoint As Point2d, BArmDepth As Point2d
	Dim SideHem As Point2d, BSideHem As Point2d, BExtension As Double, FMidNeck As Point2d, FMidChest As Point2d, FMidArm As Point2d, FLowerArm As Point2d, FArmDepth As Point2d
	Dim BMidNeck As Point2d, BMidChest As Point2d, BMidArm As Point2d, BLowerArm As Point2d, BustAdj As Double
	Dim DartPt As Point2d, SideDartAngle As Double, ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d
	Dim NeckPt As Point2d, ShoulderPt As Point2d, LArmMid As Point2d, UarmMid As Point2d
	Dim BSideWaist As Point2d
	Dim SideDartCenter As Point2d, SideDartPt As Point2d, WaistDartPt As Point2d, WaistDartCenter As Point2d, SideTop As Point2d, SideBottom As Point2d
	Dim WaistLeftDart As Point2d, WaistRightDart As Point2d
	Dim TopWristPt As Point2d, BottomWristPt As Point2d, BTopWristPt As Point2d, BBottomWristPt As Point2d, MidSideseam As Point2d, BHip As Double, BWDart As Double, BChest As Double, MidChest As Point2d
	Dim ShldNeck As Point2d, BShldArm As Point2d, FNeckSeam As Point2d, BNeckSeam As Point2d, FNeckSeam2 As Point2d, BNeckSeam2 As Point2d

	''' <summary>
	''' P0 to P4, dpP0, dpP1 and LegLength are scratch values shared by every routine here and
	''' overwritten by DrawKimonoSleeveHemAllowance. Never rely on one surviving a call.
	''' </summary>
	Dim HemAllowance As Double, FrontFinLength As Double, BackFinLength As Double, SideFrontFinLength As Double, SideBackFinLength As Double, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dAngle As Double
	Dim dpFirst As Point2d, dpSecond As Point2d, MidUnderarm As Point2d, FChest As Double, Depth As Double, FHip As Double, FWaist As Double, BWaist As Double
	Dim FSideWaist As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, Int1 As Point2d, LegLength As Double, FUDartPoint As Point2d

	Friend Sub SheathKimonoFront()
	Try

		'******************** CALCULATE REQUIRED POINTS FOR CONSTRUCTION *****************************************************************

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		BustCupAdjustment(BustAdj)

		GetFrontDartPoint(FUDartPoint, FLDartPoint)

		GetChest(FChest, BChest)

		GetWaist(FWaist, BWaist)

		GetHip(FHip, BHip)

		GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

		' Half of Cb is the body depth. The arm depth sits 2 above it and is lowered further by
		' Armdrop.
		Depth = (udtMeas.Cb / 2)

		FArmDepth.X = -FChest
		FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		'***************************************DRAW THE NECKLINE *********************************************************************
		DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

		'*************************** DRAW FRONT FRONT SLEEVE ************************************************************************

		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)

		' Locate necks here
		NeckPt.X = gdpFNeckPt.X		' NeckPt - Used to draw Neck Facing
		NeckPt.Y = gdpFNeckPt.Y
		ShoulderPt.X = gdpFShldPt.X			' should add seamall
		ShoulderPt.Y = gdpFShldPt.Y

		gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

		'  Locate the Wrist Point
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(4)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
		' The bottom wrist point is half the sleeve hem circumference from the top, turned to a
		' right angle. This keeps the wrist edge square to the shoulder line.
		Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

		'  Draw Bust Point
		DrawBustPt(BustAdj)

		' Draw shoulder line to wrist
		AddLineBP(NeckPt, TopWristPt)		' shoulder seam

		' Now add seam to the shoulder point 
		Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		FilledRectangleMarking(ShoulderPt)

		' Draw hemlone basted or blindstitched 0.25"
		If udtStyle.SleeveCuff = 0 Then	' sleevecuff = 0 for hemline = 2 - 2H  (cuff off raglan sleeve)
			' draw hem line w/ allowance
			DrawHemline(TopWristPt, BottomWristPt)
			DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			AddLineBP(TopWristPt, BottomWristPt)
		End If
		' The wrist edge covers half the hem circumference, so doubling it gives the full finished
		' wrist.
		gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

		Select Case udtStyle.KimonoStyle

			Case 1 ' standard kimono sleeve
				' find midpt of armdepth to sidewaist
				LegLength = LINELENGTH(FArmDepth, FSideWaist)
				' Both P0 and P1 sit half the arm-depth-to-side-waist length from the corner, one
				' along the side seam and one toward the wrist. For example, a length of 8 puts
				' each 4 away.
				Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
				Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				' P2 moves halfway back from the P0-P1 midpoint toward the underarm corner. This
				' lets the curve from P0 to P1 dip into the corner without reaching it.
				Locate(P2, FArmDepth, LegLength / 2, P2)
				AddArcBP(P0, P2, P1)
				AddLineBP(BottomWristPt, P1)
				' A pleated waist sets the side waist straight under the arm depth. The side seam
				' becomes vertical, and the line is drawn from the moved point.
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, P0)
				FilledCircleMarking(P0)
				FilledCircleMarking(P1)
			Case 2
				' construct through armdepth
				AddLineBP(BottomWristPt, FArmDepth)
				' The rectangle on the sleeve underseam, the diamond on the side seam and the
				' circle below are the same three marking shapes used on the gusset.
				Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
				RectangleMarking(dpP0)
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, FArmDepth)
				Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
				DrawDiamondMarking(dpP0)
				Locate(FArmDepth, FSideWaist, 3, P0)
				Locate(FArmDepth, BottomWristPt, 3, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				' The point is placed on the line from P2 through FArmDepth, 3 past the corner.
				' The marked line then runs from the corner to that point.
				Locate(P2, FArmDepth, LegLength + 3, P0)
				DrawMarkings(FArmDepth, P0)
				CircleMarking(P0)
		End Select

		If udtStyle.NumFTorsoDarts > 0 Then
			SheathFrontWaistDarts()
		End If

		' Garment type 5 skips the skirt and the seam allowances on the body pieces.
		If giGarmentType <> gtJumpsuit Then
			DrawSheathFrontSkirt(FSideWaist, FHip)
		End If
		dpP0.X = gdpFShldPt.X + 2
		dpP0.Y = Depth + 2
		gsPieceName = "Front"
		DrawStyleText(dpP0, lyUFront)
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUFront, colUFront, True)
		End If
		' Only style 2, constructed through the arm depth, needs a gusset. It is drawn from each
		' front routine and not from the backs.
		If udtStyle.KimonoStyle = 2 Then
			DrawGusset()
		End If
		Exit Sub
	Catch ex As Exception
		GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Exit Sub
	End Try
	End Sub

	Friend Sub SheathKimonoBack()
		' ******************** CALCULATE REQUIRED POINTS FOR CONSTRUCTION *****************************************************************

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		GetChest(FChest, BChest)

		GetWaist(FWaist, BWaist)

		GetHip(FHip, BHip)

		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		Depth = (udtMeas.Cb / 2)

		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' DRAW NECK LINE ****************************************************************************************************
		DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

		'*************************** DRAW BACK SLEEVE ************************************************************************

		gActiveCAD.SetLayer(-1, lyUBack)
		gActiveCAD.SetColor(-1, colUBack)

		' Locate necks here
		NeckPt.X = gdpBNeckPt.X		' NeckPt - Used to draw Neck Facing
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X			' should add seamall
		ShoulderPt.Y = gdpBShldPt.Y

		'  Locate the Wrist Point
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		' The back tilts 3 degrees with the opposite sign to the front's 4. Front and back
		' underseams are therefore not symmetric.
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)

		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		' Draw shoulder line to wrist
		AddLineBP(NeckPt, TopWristPt)		' shoulder seam

		' now add shoulder seam 
		Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		FilledRectangleMarking(ShoulderPt)

		Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		' The back turns +gdRAngle where the front turns -gdRAngle, because the back piece faces
		' the other way.
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		If udtStyle.SleeveCuff = 0 Then	' sleevecuff = 0 for hemline = 2 - 2H  (cuff off raglan sleeve)
			' draw hem line w/ allowance
			DrawHemline(TopWristPt, BottomWristPt)
			DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			AddLineBP(TopWristPt, BottomWristPt)
		End If

		Select Case udtStyle.KimonoStyle

			Case 1
				' find midpt of armdepth to sidewaist
				LegLength = LINELENGTH(BArmDepth, BSideWaist)
				Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
				Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(BArmDepth, P2)
				Locate(P2, BArmDepth, LegLength / 2, P2)
				AddArcBP(P0, P2, P1)
				AddLineBP(BottomWristPt, P1)
				If udtStyle.WaistFit = 3 Then		' pleated
					BSideWaist.X = BArmDepth.X
				End If
				AddLineBP(BSideWaist, P0)
				FilledCircleMarking(P0)
				FilledCircleMarking(P1)
			Case 2
				' construct through armdepth
				AddLineBP(BottomWristPt, BArmDepth)
				Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
				RectangleMarking(dpP0)
				If udtStyle.WaistFit = 3 Then		' pleated 
					BSideWaist.X = BArmDepth.X
				End If
				AddLineBP(BSideWaist, BArmDepth)
				Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
				DrawDiamondMarking(dpP0)
				Locate(BArmDepth, BSideWaist, 3, P0)
				Locate(BArmDepth, BottomWristPt, 3, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(BArmDepth, P2)
				Locate(P2, BArmDepth, LegLength + 3, P0)
				DrawMarkings(BArmDepth, P0)
				CircleMarking(P0)
		End Select

		Dim HemP0 As Point2d, HemP1 As Point2d, HemP2 As Point2d, HemP3 As Point2d
		Dim dlen As Double
		dlen = LINELENGTH(TopWristPt, BottomWristPt)
		' Hem notches are measured up from the bottom wrist point. For a wrist edge of 5, HemP2 is
		' at 0.75, HemP0 at 1.25, HemP1 at 2.25 and HemP3 at 2.75.
		Locate(BottomWristPt, TopWristPt, dlen / 4, HemP0)
		Locate(BottomWristPt, TopWristPt, dlen / 4 - 0.5, HemP2)
		Locate(HemP0, TopWristPt, 1, HemP1)
		Locate(HemP0, TopWristPt, 1.5, HemP3)
		Select Case udtStyleText.SleevePlacket
			Case "Tailored"
				' tailored placket at the center of the sleeve
				Dim PlacketLength As Double
				' The tailored placket is a 4.5 slit at right angles to the wrist edge, starting
				' at HemP0.
				PlacketLength = 4.5
				Locate(HemP0, TopWristPt, PlacketLength, HemP1)
				LinePt(HemP0, HemP1, PlacketLength, gdRAngle, HemP1)
				DrawDartLeg(HemP0, HemP1)
			Case "Bias Bound"
				' finish edge off w/ bias tape (x) closing - invisible
				Locate(HemP0, TopWristPt, 3, HemP1)	' draw bias length
				LinePt(HemP0, HemP1, 3, gdRAngle, HemP1)
				Locate(HemP0, BottomWristPt, 0.125, HemP2)		' draw in ease 
				DrawDartLeg(HemP1, HemP2)
				FilledEaseCircleMarking(HemP2)
				Locate(HemP0, BottomWristPt, -0.125, HemP2)
				DrawDartLeg(HemP1, HemP2)
				DrawDartLeg(HemP0, HemP1)
			Case Else
				If udtStyle.SleeveCuff > 0 Then
					Select Case udtStyle.SleeveCuff
						' These cuff types get no placket or notches on the sleeve.
						Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'barrel, french, frenchball 2cir, frenchball 3 cir, french square,
							' improvder + strap, cowtail, round, trapezoid,
						Case 2	'V shape
							Locate(HemP0, TopWristPt, 3, HemP1)	' draw bias length
							LinePt(HemP0, HemP1, 3, gdRAngle, HemP1)

							Locate(HemP0, BottomWristPt, 0.125, HemP2)		' draw in ease 
							DrawDartLeg(HemP1, HemP2)
							FilledEaseCircleMarking(HemP2)

							Locate(HemP0, BottomWristPt, -0.125, HemP2)
							DrawDartLeg(HemP1, HemP2)
							DrawDartLeg(HemP0, HemP1)
						' Any other cuff gets two circle and two rectangle ease notches. A
						' SleeveCuff of 0 falls through with nothing drawn.
						Case Else
							FilledEaseCircleMarking(HemP0)
							EaseCircleMarking(HemP1)
							EaseRectangleMarking(HemP2)
							EaseRectangleMarking(HemP3)
					End Select
				End If
		End Select

		If udtStyle.NumBTorsoDarts > 0 Then
			SheathBackWaistDarts()
		End If

		If giGarmentType <> gtJumpsuit Then
			DrawSheathBackSkirt(BSideWaist, BHip)
		End If
		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		DrawText(dpP0, lyUBack)
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUBack, colUBack, True)
		End If
		' The back is shifted left by twice SleeveLength plus 6 so that it clears the front's
		' sleeve. For example, SleeveLength 20 gives -52. The shift is kept in gdBackXOffset.
		dpP0.X = -((udtSetting.SleeveLength + 6) * 2) : dpP0.Y = 0
		SeparatePieces(lyUBack, dpP0)
		gdBackXOffset = dpP0.X
		Exit Sub

	End Sub
	Friend Sub SheathKimonoShoulderPrincessFront()
	Try
		'******************** CALCULATE REQUIRED POINTS FOR CONSTRUCTION *****************************************************************

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		BustCupAdjustment(BustAdj)

		GetFrontDartPoint(FUDartPoint, FLDartPoint)

		GetChest(FChest, BChest)

		GetWaist(FWaist, BWaist)

		GetHip(FHip, BHip)

		Depth = (udtMeas.Cb / 2)

		' Whatever this call leaves in FArmDepth is replaced two lines below, so the sleeve uses
		' the chest-based arm depth.
		CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

		' The side dart angle is only handed to DrawNecklineFront; the dart itself is not drawn in
		' this routine.
		SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

		FArmDepth.X = -FChest
		FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' SET UP WAISTDART EXTENSIONS
		Dim temphalf As Double
		' The waist dart is split evenly around the upper dart point, half its width to each side,
		' at waist level Y = 0.
		FWDart = GetFrontDartWidth(FWaist, FHip)
		temphalf = FWDart / 2

		WaistRightDart.X = FUDartPoint.X + temphalf		   ' method draws it on the right
		WaistRightDart.Y = 0
		WaistLeftDart.X = FUDartPoint.X - temphalf		   ' method draws it on the left
		WaistLeftDart.Y = 0

		'***************************************DRAW THE NECKLINE *********************************************************************
		DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

		'*************************** DRAW FRONT FRONT SLEEVE ************************************************************************

		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)

		' Locate necks here
		NeckPt.X = gdpFNeckPt.X		' NeckPt - Used to draw Neck Facing
		NeckPt.Y = gdpFNeckPt.Y
		ShoulderPt.X = gdpFShldPt.X			' should add seamall
		ShoulderPt.Y = gdpFShldPt.Y

		gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

		'  Locate the Wrist Point
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(4)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
		Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

		'  find point 1/2 way across the shoulder
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		' The shoulder dart sits at half the shoulder plus ShoulderDartPos. For example, a
		' shoulder of 5 with a position of 0.5 puts it 3 from the neck.
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)		 ' This is the right side of the shoulder dart

		' Draw Shoulder line 
		ShoulderLeft.X = ShoulderRight.X	' copy seam all x
		ShoulderLeft.Y = ShoulderRight.Y	' copy seam all y

		AddLineBP(NeckPt, ShoulderRight)		' neckpt to shoulder dartpoint
		AddLineBP(ShoulderRight, FUDartPoint)	 ' right shoulder dart line
		AddLineBP(FUDartPoint, WaistRightDart)	' right waist dart line

		Locate(FUDartPoint, ShoulderRight, 2, P0)
		Locate(FUDartPoint, WaistRightDart, 2, P1)
		FilledRectangleMarking(P0)
		FilledRectangleMarking(P1)		' side notches for fac to dart triangle

		'  Draw line form waist to fudartpt - left shoulder dart on Front Princess piece
		gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
		' On the side front, the dart legs stop 2 short of the dart point and are joined by an arc
		' through a point 1.75 down the waist leg. This rounds the bust.
		Locate(FUDartPoint, ShoulderLeft, 2, P0)
		Locate(FUDartPoint, WaistLeftDart, 2, P1)			' 1/2 shoulder dart
		Locate(FUDartPoint, WaistLeftDart, 1.75, P2)		' Arc pt
		AddLineBP(ShoulderLeft, P0)						' part of shoulder dart
		AddLineBP(WaistLeftDart, P1)						' part of waistline dart
		AddArcBP(P0, P2, P1)

		' mark pts for notches
		FilledRectangleMarking(P0)
		FilledRectangleMarking(P1)

		' Draw shoulder line to wrist
		AddLineBP(ShoulderLeft, ShoulderPt)			 ' part of shoulder seam
		AddLineBP(ShoulderPt, TopWristPt)		' shoulder seam

		' Now add seam to the shoulder point 
		FilledRectangleMarking(ShoulderPt)

		' Draw hemlone basted or blindstitched 0.25"
		' 5/8" seam allowances included if applicable
		If udtStyle.SleeveCuff = 0 Then	' sleevecuff = 0 for hemline = 2 - 2H  (cuff off raglan sleeve)
			' draw hem line w/ allowance
			DrawHemline(TopWristPt, BottomWristPt)
			DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			AddLineBP(TopWristPt, BottomWristPt)
		End If
		gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

		Select Case udtStyle.KimonoStyle

			Case 1 ' standard kimono sleeve
				' find midpt of armdepth to sidewaist
				LegLength = LINELENGTH(FArmDepth, FSideWaist)
				Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
				Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				Locate(P2, FArmDepth, LegLength / 2, P2)
				AddArcBP(P0, P2, P1)
				AddLineBP(BottomWristPt, P1)
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, P0)
				FilledCircleMarking(P0)
				FilledCircleMarking(P1)

			Case 2
				' construct through armdepth
				AddLineBP(BottomWristPt, FArmDepth)
				Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
				RectangleMarking(dpP0)
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, FArmDepth)
				Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
				DrawDiamondMarking(dpP0)
				Locate(FArmDepth, FSideWaist, 3, P0)
				Locate(FArmDepth, BottomWristPt, 3, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				Locate(P2, FArmDepth, LegLength + 3, P0)
				DrawMarkings(FArmDepth, P0)
				CircleMarking(P0)

		End Select

		' Draw STRAIGHT GRAINLINE For this Style
		dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
		dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 2
		DrawGrainline(dpP0, dpP1)

		' This is measured after any pleated adjustment, so it matches the side seam actually
		' drawn.
		gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

		'********************************************* CALL WAISTDART SECTION FOR THIS STYLE IF IT HAS DARTS **************************************************
		If udtStyle.NumFTorsoDarts > 0 Then
			SheathFrontWaistDarts()
		End If

		If giGarmentType <> gtJumpsuit Then
			DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
		End If
		'************ PLACE FRONT PIECE DESCRIPTION 'FRONT' *************************
		dpP0.X = ShoulderRight.X + 2
		dpP0.Y = Depth + 2
		gsPieceName = "Front"
		DrawStyleText(dpP0, lyUFront)

		'************ PLACE SIDE FRONT PIECE DESCRIPTION 'SIDE FRONT' *************************
		dpP0.X = FArmDepth.X + 2
		dpP0.Y = FArmDepth.Y + 2
		gsPieceName = "Side Front"
		DrawText(dpP0, lyUSFront)

		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUFront, colUFront, True)
		End If
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUSFront, colUSFront, True)
		End If
		' Only the side front is moved. The front stays in place.
		dpP0.X = -3 : dpP0.Y = 0
		SeparatePieces(lyUSFront, dpP0)

		' Now Draw Gusset if required
		If udtStyle.KimonoStyle = 2 Then
			DrawGusset()
		End If


		Exit Sub
	Catch ex As Exception
		GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Exit Sub
	End Try
	End Sub

	Friend Sub SheathKimonoShoulderPrincessBack()
		'******************** CALCULATE REQUIRED POINTS FOR CONSTRUCTION *****************************************************************

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		GetChest(FChest, BChest)

		GetWaist(FWaist, BWaist)

		GetHip(FHip, BHip)

		GetBackDartPoint(BUDartPoint, BLDartPoint)

		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		Depth = (udtMeas.Cb / 2)

		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' SET UP WAISTDART EXTENSIONS
		Dim temphalf As Double
		BWDart = GetBackDartWidth(BWaist, BHip)
		temphalf = BWDart / 2

		WaistLeftDart.X = BUDartPoint.X - temphalf		   ' method draws it on the right
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + temphalf		   ' method draws it on the left
		WaistRightDart.Y = 0

		' set up armscye depth 
		BUDartPoint.Y = BArmDepth.Y

		' DRAW NECK LINE ****************************************************************************************************
		DrawNecklineBack(BackFinLength, HemAllowance, lyUBack, colUBack)

		'*************************** DRAW BACK SLEEVE ************************************************************************

		gActiveCAD.SetLayer(-1, lyUBack)
		gActiveCAD.SetColor(-1, colUBack)

		' Locate necks here
		NeckPt.X = gdpBNeckPt.X		' NeckPt - Used to draw Neck Facing
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X			' should add seamall
		ShoulderPt.Y = gdpBShldPt.Y

		'  Locate the Wrist Point
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		'  find point 1/2 way across the shoulder
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)		 ' This is the right side of the shoulder dart

		' construct shoulder seam for left side
		ShoulderLeft.X = ShoulderRight.X	' copy seam all x
		ShoulderLeft.Y = ShoulderRight.Y	' copy seam all y

		' Draw shoulder line
		AddLineBP(NeckPt, ShoulderLeft)		' neckpt to shoulder dartpoint

		' draw waist dart line
		AddLineBP(BUDartPoint, WaistLeftDart)

		' draw arc from dart to shoulder - pt around dart center
		dpP0.X = BUDartPoint.X
		' The arc passes 0.25 below the dart point, curving the dart into the shoulder instead of
		' meeting it at a corner.
		dpP0.Y = BUDartPoint.Y + 0.25
		AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

		' From here the sleeve, hem, placket and the right dart leg are drawn on the side back
		' layer 105.
		gActiveCAD.SetLayer(-1, lyUSBack)
		gActiveCAD.SetColor(-1, colUSBack)

		' DRAW shoulder seam line for princess back
		AddLineBP(ShoulderRight, TopWristPt)		' shoulder seam

		' now add shoulder seam 
		FilledRectangleMarking(ShoulderPt)

		Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		If udtStyle.SleeveCuff = 0 Then	' sleevecuff = 0 for hemline = 2 - 2H  (cuff off raglan sleeve)
			' draw hem line w/ allowance
			DrawHemline(TopWristPt, BottomWristPt)
			DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			AddLineBP(TopWristPt, BottomWristPt)
		End If

		Select Case udtStyle.KimonoStyle

			Case 1
				' find midpt of armdepth to sidewaist
				LegLength = LINELENGTH(BArmDepth, BSideWaist)
				Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
				Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(BArmDepth, P2)
				Locate(P2, BArmDepth, LegLength / 2, P2)
				AddArcBP(P0, P2, P1)
				AddLineBP(BottomWristPt, P1)
				If udtStyle.WaistFit = 3 Then		' pleated 
					BSideWaist.X = BArmDepth.X
				End If
				AddLineBP(BSideWaist, P0)
				FilledCircleMarking(P0)
				FilledCircleMarking(P1)
			Case 2
				' construct through armdepth
				AddLineBP(BottomWristPt, BArmDepth)
				Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
				RectangleMarking(dpP0)
				If udtStyle.WaistFit = 3 Then		' pleated 
					BSideWaist.X = BArmDepth.X
				End If
				AddLineBP(BSideWaist, BArmDepth)
				Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)
				DrawDiamondMarking(dpP0)
				Locate(BArmDepth, BSideWaist, 3, P0)
				Locate(BArmDepth, BottomWristPt, 3, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(BArmDepth, P2)
				Locate(P2, BArmDepth, LegLength + 3, P0)
				DrawMarkings(BArmDepth, P0)
				CircleMarking(P0)
		End Select
		' DRAW HEM NOTCHES AND PLACKET 
		Dim HemP0 As Point2d, HemP1 As Point2d, HemP2 As Point2d, HemP3 As Point2d
		Dim dlen As Double
		dlen = LINELENGTH(TopWristPt, BottomWristPt)
		Locate(BottomWristPt, TopWristPt, dlen / 4, HemP0)
		Locate(BottomWristPt, TopWristPt, dlen / 4 - 0.5, HemP2)
		Locate(HemP0, TopWristPt, 1, HemP1)
		Locate(HemP0, TopWristPt, 1.5, HemP3)
		Select Case udtStyleText.SleevePlacket

			Case "Tailored"
				' tailored placket at the center of the sleeve
				Dim PlacketLength As Double
				PlacketLength = 4.5
				Locate(HemP0, TopWristPt, PlacketLength, HemP1)
				LinePt(HemP0, HemP1, PlacketLength, gdRAngle, HemP1)
				DrawDartLeg(HemP0, HemP1)

			Case "Bias Bound"
				' finish edge off w/ bias tape (x) closing - invisible
				Locate(HemP0, TopWristPt, 3, HemP1)	' draw bias length
				LinePt(HemP0, HemP1, 3, gdRAngle, HemP1)
				Locate(HemP0, BottomWristPt, 0.125, HemP2)		' draw in ease 
				DrawDartLeg(HemP1, HemP2)
				FilledEaseCircleMarking(HemP2)
				Locate(HemP0, BottomWristPt, -0.125, HemP2)
				DrawDartLeg(HemP1, HemP2)
				DrawDartLeg(HemP0, HemP1)

			Case Else
				If udtStyle.SleeveCuff > 0 Then
					Select Case udtStyle.SleeveCuff
						Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'barrel, french, frenchball 2cir, frenchball 3 cir, french square,
							' improvder + strap, cowtail, round, trapezoid,
						Case 2	'V shape
							Locate(HemP0, TopWristPt, 3, HemP1)	' draw bias length
							LinePt(HemP0, HemP1, 3, gdRAngle, HemP1)
							Locate(HemP0, BottomWristPt, 0.125, HemP2)		' draw in ease 
							DrawDartLeg(HemP1, HemP2)
							FilledEaseCircleMarking(HemP2)
							Locate(HemP0, BottomWristPt, -0.125, HemP2)
							DrawDartLeg(HemP1, HemP2)
							DrawDartLeg(HemP0, HemP1)
						Case Else
							FilledEaseCircleMarking(HemP0)
							EaseCircleMarking(HemP1)
							EaseRectangleMarking(HemP2)
							EaseRectangleMarking(HemP3)
					End Select
				End If
		End Select

		' Draw last shoulder dart line 
		AddLineBP(WaistRightDart, BUDartPoint)	  ' right waist dart line

		' draw arc from dart to shoulder - pt around dart center
		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		AddArcBP(BUDartPoint, dpP0, ShoulderRight)		' creates ease between ends

		' Draw STRAIGHT GRAINLINE For BACK Style
		dpP0.X = BArmDepth.X - 4 : dpP0.Y = BArmDepth.Y + 2
		dpP1.X = BArmDepth.X - 4 : dpP1.Y = BackFinLength + 2
		DrawGrainline(dpP0, dpP1)

		'********************************************* CALL WAISTDART SECTION FOR THIS STYLE IF IT HAS DARTS **************************************************
		If udtStyle.NumBTorsoDarts > 0 Then
			SheathBackWaistDarts()
		End If

		If giGarmentType <> gtJumpsuit Then
			DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
		End If
		'************ PLACE BACK PIECE DESCRIPTION 'BACK' *************************
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		DrawText(dpP0, lyUBack)

		'************ PLACE SIDE BACK PIECE DESCRIPTION 'SIDE BACK' *************************
		dpP0.X = BUDartPoint.X + 1
		dpP0.Y = Depth + 2
		gsPieceName = "Side Back"
		DrawText(dpP0, lyUSBack)

		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUBack, colUBack, True)
		End If
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUSBack, colUSBack, True)
		End If
		' The back is moved 3 further than the side back, so the two pieces don't overlap. Each
		' offset is stored for later use.
		dpP0.X = -(3 + ((udtSetting.SleeveLength + 6) * 2)) : dpP0.Y = 0
		SeparatePieces(lyUBack, dpP0)
		gdBackXOffset = dpP0.X

		dpP0.X = -((udtSetting.SleeveLength + 6) * 2) : dpP0.Y = 0
		SeparatePieces(lyUSBack, dpP0)
		gdSideBackXOffset = dpP0.X

		Exit Sub
	End Sub

	''' <summary>
	''' The gusset is a diamond centred on the origin, 5 tall (2.5 each way) and 3 wide (1.5 each
	''' way). It is drawn only for kimono style 2.
	''' </summary>
	Friend Sub DrawGusset()
		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)

		Dim LeftWaistPt As Point2d, len1 As Double, len2 As Double

		LeftWaistPt.X = 0
		LeftWaistPt.Y = 0
		len2 = 2.5
		len1 = 1.5

		' connect pts 
		dpP0.X = LeftWaistPt.X : dpP0.Y = LeftWaistPt.Y + len2
		dpP1.X = LeftWaistPt.X - len1 : dpP1.Y = LeftWaistPt.Y
		AddLineBP(dpP0, dpP1)
		' The diamond at the top, the circles at the sides and the rectangle at the bottom must
		' match the marks on the style 2 underarm of the front and back.
		DrawDiamondMarking(dpP0)
		CircleMarking(dpP1)

		dpP0.X = LeftWaistPt.X : dpP0.Y = LeftWaistPt.Y + len2
		dpP1.X = LeftWaistPt.X + len1 : dpP1.Y = LeftWaistPt.Y
		AddLineBP(dpP0, dpP1)
		CircleMarking(dpP1)

		dpP0.X = LeftWaistPt.X : dpP0.Y = LeftWaistPt.Y - len2
		dpP1.X = LeftWaistPt.X - len1 : dpP1.Y = LeftWaistPt.Y
		AddLineBP(dpP0, dpP1)

		dpP0.X = LeftWaistPt.X : dpP0.Y = LeftWaistPt.Y - len2
		dpP1.X = LeftWaistPt.X + len1 : dpP1.Y = LeftWaistPt.Y
		AddLineBP(dpP0, dpP1)
		RectangleMarking(dpP0)

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyFacingFront, colFacingFront, False)   ' Gusset
		End If
		'******************************************************
		'**************** SEPARATE FACING PIECES **************
		'******************************************************

		dpP0.X = 5 : dpP0.Y = 1
		SeparatePieces(lyFacingFront, dpP0)

	End Sub

	Friend Sub SheathKimonoCrossPanelFront()
	Try
		'******************** CALCULATE REQUIRED POINTS FOR CONSTRUCTION *****************************************************************

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		BustCupAdjustment(BustAdj)

		GetFrontDartPoint(FUDartPoint, FLDartPoint)

		GetChest(FChest, BChest)

		GetWaist(FWaist, BWaist)

		GetHip(FHip, BHip)

		CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

		SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
		Depth = (udtMeas.Cb / 2)

		FArmDepth.X = -FChest
		FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' SET UP WAISTDART EXTENSIONS
		Dim temphalf As Double
		FWDart = GetFrontDartWidth(FWaist, FHip)
		temphalf = FWDart / 2

		WaistRightDart.X = FUDartPoint.X + temphalf		   ' method draws it on the right
		WaistRightDart.Y = 0
		WaistLeftDart.X = FUDartPoint.X - temphalf		   ' method draws it on the left
		WaistLeftDart.Y = 0

		'***************************************DRAW THE NECKLINE *********************************************************************
		Dim sngExtr As Double

		sngExtr = 0
		GetExtensions(sngExtr, BExtension)

		CalcNeckline()

		CalcNeckShoulderPoints(BustAdj)

		'*************************** DRAW FRONT FRONT SLEEVE ************************************************************************

		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)

		' Locate necks here
		NeckPt.X = gdpFNeckPt.X		' NeckPt - Used to draw Neck Facing
		NeckPt.Y = gdpFNeckPt.Y
		ShoulderPt.X = gdpFShldPt.X			' should add seamall
		ShoulderPt.Y = gdpFShldPt.Y

		gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

		'  Locate the Wrist Point
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(4)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
		Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

		'  find point 1/2 way across the shoulder

		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)		 ' This is the right side of the shoulder dart

		' Draw Shoulder line 
		ShoulderLeft.X = ShoulderRight.X	' copy seam all x
		ShoulderLeft.Y = ShoulderRight.Y	' copy seam all y

		AddLineBP(NeckPt, ShoulderRight)		' neckpt to shoulder dartpoint
		AddLineBP(ShoulderRight, FUDartPoint)	 ' right shoulder dart line
		AddLineBP(FUDartPoint, WaistRightDart)	' right waist dart line

		' Draw Notch on WaistRightDart for fac to dart seam
		dpP1.X = WaistRightDart.X + 0.25 : dpP1.Y = WaistRightDart.Y
		DrawNotch(WaistRightDart, dpP1)

		' draw bust line on Front Princess piece
		Locate(FUDartPoint, ShoulderRight, 2, P0)
		Locate(FUDartPoint, WaistRightDart, 2, P1)
		FilledRectangleMarking(P0)
		FilledRectangleMarking(P1)		' side notches for fac to dart triangle

		'  Draw line form waist to fudartpt - left shoulder dart on Front Princess piece
		gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
		Locate(FUDartPoint, ShoulderLeft, 2, P0)
		Locate(FUDartPoint, WaistLeftDart, 2, P1)			' 1/2 shoulder dart
		Locate(FUDartPoint, WaistLeftDart, 1.75, P2)		' Arc pt
		AddLineBP(ShoulderLeft, P0)						' part of shoulder dart
		AddLineBP(WaistLeftDart, P1)						' part of waistline dart
		AddArcBP(P0, P2, P1)

		' mark pts for notches
		FilledRectangleMarking(P0)
		FilledRectangleMarking(P1)

		' Draw shoulder line to wrist
		AddLineBP(ShoulderLeft, ShoulderPt)			 ' part of shoulder seam
		AddLineBP(ShoulderPt, TopWristPt)		' shoulder seam

		' Now add seam to the shoulder point 
		FilledRectangleMarking(ShoulderPt)

		' Draw hemlone basted or blindstitched 0.25"
		' 5/8" seam allowances included if applicable
		If udtStyle.SleeveCuff = 0 Then	' sleevecuff = 0 for hemline = 2 - 2H  (cuff off raglan sleeve)
			' draw hem line w/ allowance
			DrawHemline(TopWristPt, BottomWristPt)
			DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			AddLineBP(TopWristPt, BottomWristPt)
		End If
		gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

		Select Case udtStyle.KimonoStyle

			Case 1 ' standard kimono sleeve
				' find midpt of armdepth to sidewaist
				LegLength = LINELENGTH(FArmDepth, FSideWaist)
				Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
				Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				Locate(P2, FArmDepth, LegLength / 2, P2)
				AddArcBP(P0, P2, P1)
				AddLineBP(BottomWristPt, P1)
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, P0)
				FilledCircleMarking(P0)
				FilledCircleMarking(P1)

			Case 2
				' construct through armdepth
				AddLineBP(BottomWristPt, FArmDepth)
				Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
				RectangleMarking(dpP0)
				If udtStyle.WaistFit = 3 Then		' pleated
					FSideWaist.X = FArmDepth.X
				End If
				AddLineBP(FSideWaist, FArmDepth)
				Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)
				DrawDiamondMarking(dpP0)
				Locate(FArmDepth, FSideWaist, 3, P0)
				Locate(FArmDepth, BottomWristPt, 3, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				Locate(P2, FArmDepth, LegLength + 3, P0)
				DrawMarkings(FArmDepth, P0)
				CircleMarking(P0)
		End Select

		' Draw STRAIGHT GRAINLINE For this Style
		dpP0.X = FArmDepth.X + 3 : dpP0.Y = FArmDepth.Y
		dpP1.X = FArmDepth.X + 3 : dpP1.Y = FrontFinLength + 2
		DrawGrainline(dpP0, dpP1)

		gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

		'********************************************* CALL WAISTDART SECTION FOR THIS STYLE IF IT HAS DARTS **************************************************
		If udtStyle.NumFTorsoDarts > 0 Then
			SheathFrontWaistDarts()
		End If

		If giGarmentType <> gtJumpsuit Then
			DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
		End If
		'************ PLACE FRONT PIECE DESCRIPTION 'FRONT' *************************
		dpP0.X = ShoulderRight.X + 3
		dpP0.Y = FArmDepth.Y - 1
		gsPieceName = "Front"
		DrawStyleText(dpP0, lyUFront)

		'************ PLACE SIDE FRONT PIECE DESCRIPTION 'SIDE FRONT' *************************
		dpP0.X = FArmDepth.X + 4
		dpP0.Y = FArmDepth.Y - 1
		gsPieceName = "Side Front"
		DrawText(dpP0, lyUSFront)

		' Draw CF Stright Grain Line `
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		' The centre front grain line runs from the hem up to the upper dart point's height.
		dpP0.X = 0 : dpP0.Y = FrontFinLength
		dpP1.X = 0 : dpP1.Y = FUDartPoint.Y
		DrawGrainline(dpP0, dpP1)

		'*************************************
		'****** CREATE MIRROR THE PIECE ON Y AXIS
		'*************************************

		giFBodySide = 1		'originally side2

		ArmscyeTop.X = -ArmscyeTop.X
		FArmDepth.X = -FArmDepth.X
		SideTop.X = -SideTop.X
		SideBottom.X = -SideBottom.X
		SideDartPt.X = -SideDartPt.X
		SideDartCenter.X = -SideDartCenter.X
		FSideWaist.X = -FSideWaist.X

		FUDartPoint.X = -FUDartPoint.X
		FLDartPoint.X = -FLDartPoint.X
		UarmMid.X = -UarmMid.X
		LArmMid.X = -LArmMid.X
		WaistRightDart.X = -WaistRightDart.X

		' draw bust line on Front Princess piece
		dpP0.X = udtMeas.BustPoint
		dpP0.Y = udtMeas.BustDepth

		' These mirrored lines go on layer 100, the front, because that was the last layer set
		' above.
		AddLineBP(NeckPt, FUDartPoint)
		AddLineBP(FUDartPoint, WaistRightDart)
		AddLineBP(WaistRightDart, FLDartPoint)
		dpP1.X = FUDartPoint.X : dpP1.Y = FrontFinLength
		AddLineBP(dpP1, FLDartPoint)

		' Draw Notch on WaistRightDart for fac to dart seam
		dpP1.X = WaistRightDart.X - 0.25 : dpP1.Y = WaistRightDart.Y
		DrawNotch(WaistRightDart, dpP1)

		' Draw Notches for the front princess piece
		Locate(FUDartPoint, WaistRightDart, 2, P1)
		FilledRectangleMarking(P1)
		FilledRectangleMarking(FLDartPoint)

		' DRAW BOTTOM HEMLINE
		dpP0.X = 0 : dpP0.Y = FrontFinLength
		dpP1.X = FUDartPoint.X : dpP1.Y = FrontFinLength
		' Garment type 3 with ULength 4 gets a solid hem edge. Every other case gets a marking
		' line, plus the hem-width fold lines when seam allowance is on.
		If giGarmentType = gtDress And udtStyle.ULength = 4 Then
			AddLineBP(dpP0, dpP1)
		Else
			DrawMarkings(dpP0, dpP1)
			If udtSetting.SeamAll > 0 Then
				dpP0.X = 0
				dpP0.Y = FrontFinLength - udtSetting.HemWidth
				' The hem fold line stops SeamAll past the mirrored dart point, so it meets the
				' seam allowance edge.
				dpP1.X = FUDartPoint.X + udtSetting.SeamAll
				dpP1.Y = FrontFinLength - udtSetting.HemWidth
				DrawMarkings(dpP0, dpP1)
				dpP0.X = FUDartPoint.X + udtSetting.SeamAll
				dpP0.Y = FrontFinLength
				dpP1.X = FUDartPoint.X + udtSetting.SeamAll
				dpP1.Y = FrontFinLength - udtSetting.HemWidth
				DrawMarkings(dpP0, dpP1)
			End If
		End If
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUFront, colUFront, True)
		End If
		If giGarmentType <> gtJumpsuit And (udtSetting.SeamAll > 0) Then
			AddSeams(lyUSFront, colUSFront, True)
		End If
		dpP0.X = -4 : dpP0.Y = 0
		SeparatePieces(lyUSFront, dpP0)

		If udtStyle.KimonoStyle = 2 Then
			DrawGusset()
		End If

		Exit Sub
	Catch ex As Exception
		GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
		Exit Sub
	End Try
	End Sub

	''' <summary>
	''' The parameters shadow the module fields of the same names. P0, P1 and dpP1, however, are the
	''' module scratch points, so callers lose any value they held there.
	''' </summary>
	Friend Sub DrawKimonoSleeveHemAllowance(ShoulderPt As Point2d, TopWristPt As Point2d, BottomWristPt As Point2d, MidSidePt As Point2d)
		' Input: ShoulderPt, TopWristPt, BottomWristPt
		'    Description: This module draws the hemline allowance.

		Dim dAngle As Double

		dAngle = 0

		' Draw hemline for a basted hem
		Locate(BottomWristPt, MidSidePt, udtSetting.SleeveHemWidth, P0)	 'this is the top line
		Locate(BottomWristPt, TopWristPt, udtSetting.SleeveHemWidth, dpP1)
		dAngle = CalcAngle(BottomWristPt, dpP1, P0)

		' rotate hem line so it is a right angle from the second
		LinePt(BottomWristPt, P0, udtSetting.SleeveHemWidth, -(dAngle * 2), P0)

		'The hemline will be parrallel to the bottom classic sleeve edge
		Locate(BottomWristPt, P0, udtSetting.SleeveHemWidth, P0)

		' A negative distance pushes P1 beyond the wrist, away from the shoulder. The hem
		' allowance therefore extends past the finished sleeve edge by SleeveHemWidth.
		Locate(TopWristPt, ShoulderPt, -udtSetting.SleeveHemWidth, P1)
		AddLineBP(TopWristPt, P1)
		AddLineBP(BottomWristPt, P0)
		AddLineBP(P0, P1)		' connect topmost hem line

	End Sub

End Module
