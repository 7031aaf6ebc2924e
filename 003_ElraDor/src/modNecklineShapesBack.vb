' Draws the back neckline of a garment pattern into the active CAD drawing, choosing the shape
' from udtStyle.BNeckline and sizing it from udtMeas and udtSetting. DrawBackNeckline is the entry
' point: it sets the layer and colour, gets the center back neck point from GetCbNeckPoint, copies
' the global back neck point, then either hands off to a shape routine or draws a simple shape
' inline, and finally switches to the front layer. Most shape routines store the length they drew
' in gdBNeckLength for later use. Center back lies on X = -gdBodyWidth, and the center back neck
' sits BNeckDepth below udtMeas.Cb, so larger Y is nearer the shoulder. The module-level points
' and lengths are shared scratch space that each routine overwrites, so no routine should count on
' values another one left behind.
Option Strict Off
Option Explicit On

Friend Module modNecklineShapesBack
	Dim bReturnVal As Boolean = False


	''' <summary>
	''' HemAllowance is set by OffShoulderBackNeckline from its hem rules and by GetHemAllowance in
	''' DrawCenterBackBoxPleat.
	''' </summary>
	Dim HemAllowance As Double = 0
	''' <summary>
	''' These are passed to GetExtensions by several routines. DrawYokeBackNeckline reads BExtension
	''' without calling GetExtensions itself, so it uses whatever an earlier routine here left in
	''' it.
	''' </summary>
	Dim FExtension As Double = 0
	Dim BExtension As Double = 0
	Dim LegLength As Double = 0
	Dim dAngle As Double = 0
	''' <summary>
	''' Scratch points reused by every routine. A value set in one Case or routine is overwritten by
	''' the next, so set each point immediately before it is used.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	Dim P0 As modStructures.Point2d
	Dim P1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim P3 As modStructures.Point2d
	Dim CenterTop As modStructures.Point2d
	Dim CenterBottom As modStructures.Point2d
	Dim Int1 As modStructures.Point2d
	''' <summary>
	''' Filled by DrawBackNeckline and DrawRaglanBackNeckline and then passed ByVal to the shape
	''' routines, whose own BNeckPt parameter hides this field inside them.
	''' </summary>
	Dim BNeckPt As modStructures.Point2d
	Dim BUDartPoint As modStructures.Point2d
	Dim BLDartPoint As modStructures.Point2d
	Dim CBNeckPt As modStructures.Point2d
	Dim NeckTop As modStructures.Point2d
	Dim NeckBottom As modStructures.Point2d
	Dim dpMidDart As modStructures.Point2d

	'=====================================================================================
	' This Sub draws the back neckline
	'=====================================================================================
	Friend Sub DrawBackNeckline(ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		Dim dpAInt As New modStructures.Point2d
		Dim dpBodyDarts As New modStructures.Point2d
		Dim dpCbNeck As New modStructures.Point2d
		Dim dBLength As Double = 0
		' The outline goes on the caller's layer and colour. The end of this Sub switches to the
		' front layer regardless of which case ran.
		gActiveCAD.SetLayer(-1, iLayerNum)
		gActiveCAD.SetColor(-1, LayerColor)
		GetExtensions(FExtension, BExtension)
		GetCbNeckPoint(dpCbNeck)
		' The shape routines receive this copy of gdpBNeckPt. Some of them write their neck point
		' back into gdpBNeckPt.
		BNeckPt.X = gdpBNeckPt.X
		BNeckPt.Y = gdpBNeckPt.Y
		' Starts at the back shoulder point. The boat and cases 10/11 shapes measure from it.
		dpBodyDarts.X = gdpBShldPt.X
		dpBodyDarts.Y = gdpBShldPt.Y
		dBLength = gdpBShldPt.Y - ((gdpBShldPt.Y - gdpBArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
		' Zero is treated as style 1, the jewel neckline, and the 1 is written back to udtStyle so
		' later code sees the same choice.
		If udtStyle.BNeckline = 0 Then
			udtStyle.BNeckline = 1
		End If
		' Codes 18 to 45 get the full argument set. Codes 1 to 17 either call a simple routine or
		' draw inline below. Any code with no Case (for example 8, 9 or 15) draws no back
		' neckline.
		Select Case udtStyle.BNeckline
			Case 18
				DrawBackBellNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 19
				DrawBackCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 20
				DrawBackDoubleDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 21
				DrawBackDoubleKeyholeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 22
				DrawBackDoublePointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 23
				DrawBackDoubleTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 24
				DrawBackHeartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 25
				DrawBackHexagonNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 26
				DrawBackHorseshoeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 27
				DrawBackInvertedTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 28
				DrawBackKnottedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 29
				DrawBackLacedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 33
				DrawBackOvalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 30
				DrawBackOpenCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 31
				DrawBackOpenScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 32
				DrawBackOpenSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 34
				DrawBackPetalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 36
				DrawBackPointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 37
				DrawBackRoundedSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 38
				DrawBackScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 39
				DrawBackStarNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 40
				DrawBackSweetheartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 41
				DrawBackTeardropNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 42
				DrawBackTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 44
				DrawBackWideDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 45
				DrawWideVeeBackStyle(BNeckPt, BackFinLength, iLayerNum, LayerColor)
			Case 1, 17, 43
				DrawBackJewelNeckline(BNeckPt)
			Case 2
				DrawBackScoopNeckline(BNeckPt)
			Case 6
				DrawBackSquareNeckline(BNeckPt)
			Case 3
				DrawBackVNeckline(BNeckPt)
			Case 5
				DrawBackCurvedVeeNeckline(BNeckPt)
			Case 7
				DrawBackDiamondNeckline(BNeckPt, BackFinLength)
			Case 14
				DrawBackKeyholeNeckline(BNeckPt, BackFinLength)
			Case 12 'Turtleneck
				' Turtleneck depth is capped at 6 and the cap is stored back into udtSetting, so a
				' depth of 7.5 becomes 6 for all later readers.
				If udtSetting.BNeckDepth > 6 Then
					udtSetting.BNeckDepth = 6
				End If
				dpCbNeck.Y = dpCbNeck.Y - udtSetting.BNeckDepth
			Case 35
				' Arc from center back neck to the neck point, bowed through a point 0.25 higher
				' at center back.
				dpP1.X = dpCbNeck.X
				dpP1.Y = dpCbNeck.Y + 0.25
				AddArcBP(dpCbNeck, dpP1, BNeckPt)
			Case 13 'Boat
				' A boat neck may not rise above the shoulder; if the center back neck is higher,
				' it is moved to 1 below the shoulder height.
				If dpCbNeck.Y > dpBodyDarts.Y Then
					dpCbNeck.Y = dpBodyDarts.Y - 1
				End If
				Select Case giBBodySide
					Case 1 'Right
						' Reflects the shoulder X across the center back line X = -gdBodyWidth.
						' For example, width 10 and X -8 give -(10 + 2) = -12, which is 2 beyond
						' center back on the other side.
						dpBodyDarts.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(dpBodyDarts.X)))
						dpP1.X = dpCbNeck.X - 0.5
						dpP1.Y = dpCbNeck.Y
					Case Else
						dpP1.X = dpCbNeck.X + 0.5
						dpP1.Y = dpCbNeck.Y
						' Left side: a 1-unit horizontal line runs in from the shoulder. The
						' neckline arc then runs from center back to the inner end of that line.
						dpP0.X = dpBodyDarts.X - 1
						dpP0.Y = dpBodyDarts.Y
						AddLineBP(dpBodyDarts, dpP0)
						AddArcBP(dpCbNeck, dpP1, dpP0)
				End Select
			Case 16 'Straight across
				' The upper armscye intersection is found at the center back neck height. The neck
				' Y is then taken from that point so the line to it is horizontal.
				CalcBackUpperArmscyeInt(dpCbNeck.Y)
				dpCbNeck.Y = gdpBArmscyeInt.Y
				AddLineBP(dpCbNeck, gdpBArmscyeInt)
			Case 10, 11
				'Locate Intersection - Shoulderpoint and ArmscyeDepthPoint
				Locate(dpBodyDarts, BNeckPt, udtMeas.ShLth / 2 + 1.5, dpAInt)
				'Find angle between axis and line
				dAngle = INCHtoRAD(dpBodyDarts, dpAInt, 1)
				LegLength = LINELENGTH(dpBodyDarts, dpAInt)
				' LinePt is called with the same leg length and the negated angle, so the point
				' keeps its distance from the shoulder point and is swung to the opposite angle.
				LinePt(dpBodyDarts, dpAInt, LegLength, -dAngle, dpAInt)
				' The control point lies 0.25 from the neck point toward the swung point and is
				' dropped 0.1, so the short arc bows downward.
				Locate(BNeckPt, dpAInt, 0.25, dpP1)
				dpP1.Y = dpP1.Y - 0.1
				AddArcBP(BNeckPt, dpP1, dpAInt)
				dpP1.X = -(gdBodyWidth - 0.5)
				dpP1.Y = dpCbNeck.Y
				AddArcBP(dpAInt, dpP1, dpCbNeck)
				' Only the second arc, from the swung point to center back, is counted in
				' gdBNeckLength.
				gdBNeckLength = LENGTHOFARC(dpAInt, dpP1, dpCbNeck)
			Case 4
				dpP1.X = dpCbNeck.X + 0.5
				dpP1.Y = dpCbNeck.Y
				AddArcBP(dpCbNeck, dpP1, BNeckPt)
		End Select
		' Restores the front layer and colour so later drawing does not land on the back layer,
		' including after a shape routine has switched layers itself.
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
	End Sub

	Friend Sub DrawBackJewelNeckline(ByVal BNeckPt As modStructures.Point2d)
		GetCbNeckPoint(CBNeckPt)
		' BDarts 3 splits the jewel neckline at a neckline dart. Any other dart style draws a
		' single arc.
		If udtStyle.BDarts = 3 Then
			If giComponentFlag = 1 Then
				' The dart base sits BTorsoDartPosition in from center back at Y 0.
				' CalcBackNecklineDarts then sets the dart legs in gdpLeftBackDt and
				' gdpRightBackDt.
				dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
				dpP0.Y = 0
				CalcBackNecklineDarts(dpP0, CBNeckPt.Y, BNeckPt)
				' The right leg is set to the left leg's length, measured from the dart base, so
				' both legs sew to the same length.
				LegLength = LINELENGTH(dpP0, gdpLeftBackDt)
				Locate(dpP0, gdpRightBackDt, LegLength, gdpRightBackDt)
				gdpBNeckPt.X = BNeckPt.X
				gdpBNeckPt.Y = BNeckPt.Y
			End If
			Select Case giComponentFlag
				' Component 2 draws one arc straight from center back to the neck point, with no
				' dart gap.
				Case 2
					dpP0.X = -(gdBodyWidth)
					dpP0.Y = CBNeckPt.Y
					dpP1.X = -(gdBodyWidth - 0.5)
					dpP1.Y = CBNeckPt.Y
					AddArcBP(CBNeckPt, dpP1, BNeckPt)
				Case Else
					dpP0.X = -(gdBodyWidth)
					dpP0.Y = CBNeckPt.Y
					dpP1.X = -(gdBodyWidth - 0.5)
					dpP1.Y = CBNeckPt.Y
					' The first arc runs from center back to the left dart leg. Its length is kept
					' in LegLength and added to the second arc's length.
					AddArcBP(dpP0, dpP1, gdpLeftBackDt)
					LegLength = LENGTHOFARC(dpP0, dpP1, gdpLeftBackDt)
					' The control point is 0.25 from the right leg toward the neck point and
					' dropped 0.1 so the arc bows down. This arc is drawn on the lyUSBack layer
					' before the back layer is restored.
					Locate(gdpRightBackDt, BNeckPt, 0.25, P0)
					P0.Y = P0.Y - 0.1
					gActiveCAD.SetLayer(-1, lyUSBack)
					gActiveCAD.SetColor(-1, colUSBack)
					AddArcBP(gdpRightBackDt, P0, BNeckPt)
					gActiveCAD.SetLayer(-1, lyUBack)
					gActiveCAD.SetColor(-1, colUBack)
					gdpBNeckPt.X = BNeckPt.X
					gdpBNeckPt.Y = BNeckPt.Y
					' Neck length is the sum of the two arcs. The dart opening between the legs is
					' left out.
					gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P0, BNeckPt) + LegLength
			End Select
		Else
			' The control point is 0.5 in from center back at the center back neck height, shifted
			' by BNeckWidth and BNeckHeight. With width 10 and no shift it lies at X -9.5.
			dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
			dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
			' A sloper gets the curve as markings; other garment types get it as outline.
			Select Case giGarmentType
				Case gtSloper
					DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
				Case Else
					AddArcBP(CBNeckPt, dpP1, BNeckPt)
			End Select
			gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
		End If
	End Sub

	Friend Sub DrawBackScoopNeckline(ByVal BNeckPt As modStructures.Point2d)
		GetCbNeckPoint(CBNeckPt)
		' A curve leaves center back, bowed through a point 0.25 toward the side, to a point
		' 0.6875 in from the neck point and 1.8125 above the center back neck. A straight line
		' then finishes at the neck point. gdBNeckLength is the arc length plus the line length.
		dpP1.X = CBNeckPt.X + 0.25
		dpP1.Y = CBNeckPt.Y
		dpP2.X = BNeckPt.X - 0.6875 + udtSetting.BNeckWidth
		dpP2.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
		AddArcBP(CBNeckPt, dpP1, dpP2)
		LegLength = LENGTHOFARC(CBNeckPt, dpP1, dpP2)
		dpP0.X = BNeckPt.X - 0.6875 + udtSetting.BNeckWidth
		dpP0.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
		AddLineBP(dpP0, BNeckPt)
		gdBNeckLength = LegLength + LINELENGTH(dpP0, BNeckPt)
	End Sub

	Friend Sub DrawBackSquareNeckline(ByVal BNeckPt As modStructures.Point2d)
		GetCbNeckPoint(CBNeckPt)
		' The corner sits 1 in from the neck point at the center back neck height, plus the width
		' and height settings. One line runs from the corner to the neck point and another to
		' center back.
		dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
		dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
		AddLineBP(dpP0, BNeckPt)
		dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
		dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
		AddLineBP(dpP0, CBNeckPt)
	End Sub

	Friend Sub DrawBackVNeckline(ByVal BNeckPt As modStructures.Point2d)
		GetCbNeckPoint(CBNeckPt)
		Select Case udtStyle.BClosure
			' With no closure the center back is not seamed: a jumpsuit gets the V as outline,
			' while other garments get it as markings.
			Case 0
				If giGarmentType = gtJumpsuit Then
					AddLineBP(CBNeckPt, BNeckPt)
				Else
					DrawMarkings(CBNeckPt, BNeckPt)
				End If
				gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)
				If giGarmentType <> gtJumpsuit Then
					If udtSetting.SeamAll > 0 Then
						' Each end point is moved SeamAll along the V and then turned by gdRAngle,
						' giving P0 and P1 on the seam allowance line.
						Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
						LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)
						Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
						LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
						dpP1.X = CBNeckPt.X
						dpP1.Y = 0
						' The offset line is intersected with the vertical center back line to
						' find where the seam allowance meets center back.
						FindInt(P0, P1, CBNeckPt, dpP1, Int1)
						DrawHemlineSeam(P1, Int1)
						DrawCB(CBNeckPt, Int1)
						' A negative distance places P0 SeamAll past P1, extending the allowance
						' beyond the neck point. The last LinePt squares off that end.
						Locate(P1, P0, -udtSetting.SeamAll, P0)
						DrawHemlineSeam(P1, P0)
						LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
						DrawHemlineSeam(P0, P1)
					End If
				End If
			Case Else
				AddLineBP(CBNeckPt, BNeckPt)
				gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)
		End Select
	End Sub

	Friend Sub DrawBackCurvedVeeNeckline(ByVal BNeckPt As modStructures.Point2d)
		GetCbNeckPoint(CBNeckPt)
		Select Case udtStyle.BClosure
			Case 0
				' The control point sits 0.25 in from center back and 0.25 above the center back
				' neck, shifted by the width and height settings.
				dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
				dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
				If giGarmentType = gtJumpsuit Then
					AddArcBP(CBNeckPt, dpP1, BNeckPt)
				Else
					DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
				End If
				gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
				If giGarmentType <> gtJumpsuit Then
					If udtSetting.SeamAll > 0 Then
						dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
						dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
						' P2 and P3 are points 3 and 3 - SeamAll along the curve. Turning from P2
						' toward P3 gives a point SeamAll off the curve to guide the seam
						' allowance curve.
						LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3, P2)
						LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3 - udtSetting.SeamAll, P3)
						LinePt(P2, P3, udtSetting.SeamAll, -gdRAngle, P2)
						Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
						LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)
						Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
						LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
						' Here the seam allowance meets center back directly SeamAll above the
						' neck, with no line intersection.
						Int1.X = CBNeckPt.X
						Int1.Y = CBNeckPt.Y + udtSetting.SeamAll
						dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
						dpP1.Y = Int1.Y + 0.25 + udtSetting.BNeckHeight
						DrawHemlineSeamCurve(P1, P2, Int1)
						DrawCB(CBNeckPt, Int1)
						Locate(P1, P0, -udtSetting.SeamAll, P0)
						DrawHemlineSeam(P1, P0)
						LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
						DrawHemlineSeam(P0, P1)
					End If
				End If
			Case Else
				dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
				dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
				AddArcBP(CBNeckPt, dpP1, BNeckPt)
				gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
		End Select
	End Sub

	Friend Sub DrawBackDiamondNeckline(ByVal BNeckPt As modStructures.Point2d, ByVal BackFinLength As Double)
		Dim dAdj As Double = 0
		GetExtensions(FExtension, BExtension)
		GetCbNeckPoint(CBNeckPt)
		' The neck is clamped. If the set depth would bring it below the finished back length, it
		' moves to 1 above that length. Otherwise a depth under 3 is forced to 3, so Cb 16 with
		' depth 2 gives Y 13.
		If (udtMeas.Cb - udtSetting.BNeckDepth) < BackFinLength Then
			CBNeckPt.Y = BackFinLength + 1
		ElseIf udtSetting.BNeckDepth < 3 Then
			CBNeckPt.Y = udtMeas.Cb - 3
		End If
		dpP0.X = CBNeckPt.X
		' The outer edge runs from a point 0.5 below Cb at center back to the neck point. The
		' opening is drawn separately below it.
		dpP0.Y = udtMeas.Cb - 0.5
		dpP1.X = CBNeckPt.X + 0.5
		dpP1.Y = udtMeas.Cb - 0.5
		AddArcBP(dpP0, dpP1, BNeckPt)
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt)
		'Step 1
		dpP0.X = CBNeckPt.X
		dpP0.Y = udtMeas.Cb - 0.5
		dpP1.X = CBNeckPt.X
		' The center back segment drops ButtonWidth + 1 from that start. It is outline with no
		' closure and a center back line otherwise.
		dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
		If udtStyle.BClosure = 0 Then
			AddLineBP(dpP0, dpP1)
		Else
			DrawCB(dpP0, dpP1)
		End If
		'Step 2
		dAdj = (udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - CBNeckPt.Y) / 2
		dpP0.X = -gdBodyWidth
		dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
		' The side point lies BTorsoDartPosition in from center back. Lines from the segment
		' bottom and from the neck to it form the diamond.
		dpP1.X = CBNeckPt.X + udtSetting.BTorsoDartPosition
		dpP1.Y = CBNeckPt.Y + dAdj
		AddLineBP(dpP0, dpP1)
		dpP1.X = CBNeckPt.X + udtSetting.BTorsoDartPosition
		dpP1.Y = CBNeckPt.Y + dAdj
		AddLineBP(CBNeckPt, dpP1)
		Select Case udtStyle.BClosure
			' Closures 1 and 3 add the button extension beyond center back.
			Case 1, 3
				DrawBackDiamondNeckButtonExtension(CBNeckPt)
			Case Else
		End Select
	End Sub

	Friend Sub DrawBackKeyholeNeckline(ByVal BNeckPt As modStructures.Point2d, ByVal BackFinLength As Double)
		GetExtensions(FExtension, BExtension)
		GetCbNeckPoint(CBNeckPt)
		' Same depth clamp, top edge and center back segment as the diamond neckline.
		If (udtMeas.Cb - udtSetting.BNeckDepth) < BackFinLength Then
			CBNeckPt.Y = BackFinLength + 1
		ElseIf udtSetting.BNeckDepth < 3 Then
			CBNeckPt.Y = udtMeas.Cb - 3
		End If
		dpP0.X = CBNeckPt.X
		dpP0.Y = udtMeas.Cb - 0.5
		dpP1.X = CBNeckPt.X + 0.5
		dpP1.Y = udtMeas.Cb - 0.5
		AddArcBP(dpP0, dpP1, BNeckPt)
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt)
		'Step 1
		dpP0.X = CBNeckPt.X
		dpP0.Y = udtMeas.Cb - 0.5
		dpP1.X = CBNeckPt.X
		dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
		If udtStyle.BClosure = 0 Then
			AddLineBP(dpP0, dpP1)
		Else
			DrawCB(dpP0, dpP1)
		End If
		'Step 2
		dpP0.X = CBNeckPt.X
		dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
		' In place of straight sides, one arc joins the segment bottom to the center back neck,
		' bowed through a point 0.25 in and 0.25 up, forming the keyhole.
		dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
		dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
		AddArcBP(dpP0, dpP1, CBNeckPt)
		Select Case udtStyle.BClosure
			Case 1, 3
				DrawBackDiamondNeckButtonExtension(CBNeckPt)
			Case Else
		End Select
	End Sub

	'=====================================================================================
	' This Sub draws the extensions beyond cb line for button placement on the back
	'=====================================================================================
	Friend Sub DrawBackDiamondNeckButtonExtension(ByVal CbNeckPt As modStructures.Point2d)
		Dim dAdj As Double = 0
		Dim dAdj2 As Double = 0
		' Calculate position of the large center back button
		If udtSetting.ButtonWidth < 0.75 Then
			dAdj = 0.25
		End If
		If udtSetting.ButtonWidth >= 0.75 Then
			dAdj = 0.5
		End If
		If udtStyle.BClosure = 3 Then
			dAdj2 = udtSetting.ButtonWidth / 2 + dAdj
		End If
		Select Case udtStyle.BClosure
			Case 1, 3
				If udtStyle.BClosure = 1 Then
					dAdj2 = udtSetting.ButtonWidth / 2 + dAdj
				End If
				' The extension is a rectangle beyond center back, spanning the same height as the
				' center back segment drawn by the calling neckline.
				dpP0.X = CbNeckPt.X - dAdj2
				dpP0.Y = udtMeas.Cb - 0.5
				dpP1.X = CbNeckPt.X - dAdj2
				dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
				AddLineBP(dpP0, dpP1)
				'Step 6
				dpP0.X = CbNeckPt.X
				dpP0.Y = udtMeas.Cb - 0.5
				dpP1.X = CbNeckPt.X - dAdj2
				dpP1.Y = udtMeas.Cb - 0.5
				AddLineBP(dpP0, dpP1)
				'Step 7
				dpP0.X = CbNeckPt.X
				dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
				dpP1.X = CbNeckPt.X - dAdj2
				dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
				AddLineBP(dpP0, dpP1)
				'Step 8 up marker
				dpP0.X = CbNeckPt.X - 0.125
				dpP0.Y = udtMeas.Cb - 0.5 - ((udtSetting.ButtonWidth + 1.5) / 2)
				dpP1.X = dpP0.X - (udtSetting.ButtonWidth + 0.125)
				dpP1.Y = dpP0.Y
				DrawMarkings(dpP0, dpP1)
				dpP0.Y = dpP0.Y + 0.125
				dpP1.X = dpP0.X
				dpP1.Y = dpP0.Y - 0.25
				DrawMarkings(dpP0, dpP1)
				If udtStyle.BClosure = 1 Then
					dAdj2 = 0
				End If
			Case Else
		End Select
	End Sub

	Friend Sub DrawRaglanBackNeckline()
		gActiveCAD.SetLayer(-1, lyUBack)
		gActiveCAD.SetColor(-1, colUBack)
		Dim dpYHem As New modStructures.Point2d
		dpP1.X = -(gdBodyWidth - 0.5)
		dpP1.Y = dpYHem.Y
		' The neckline end point is moved 1.25 along the curve from the back neck point and stored
		' in gdpBMidNeck, so the neckline stops where the raglan line begins.
		LocatePtArc(gdpBNeckPt, dpP1, dpYHem, 1.25, gdpBMidNeck)
		BNeckPt.X = gdpBMidNeck.X
		BNeckPt.Y = gdpBMidNeck.Y
		' Only jewel, scoop, square and V are drawn here. Codes 4 and 5 and any other value draw
		' nothing, and 43 is not treated as jewel as it is in DrawBackNeckline.
		Select Case udtStyle.BNeckline
			Case 1, 17
				DrawBackJewelNeckline(BNeckPt)
			Case 2
				DrawBackScoopNeckline(BNeckPt)
			Case 6
				DrawBackSquareNeckline(BNeckPt)
			Case 3
				DrawBackVNeckline(BNeckPt)
			Case 4
			Case 5
		End Select
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
	End Sub

	'=====================================================================================
	' This Sub draws the back yoke neckline
	'=====================================================================================
	Friend Sub DrawYokeBackNeckline(ByVal YokeDepth As Double)
		Dim dpYokeDart As New modStructures.Point2d
		Dim dpEndYoke As New modStructures.Point2d
		Dim dpCbNeck As New modStructures.Point2d
		gActiveCAD.SetLayer(-1, lyYBack)
		gActiveCAD.SetColor(-1, colYBack)
		GetCbNeckPoint(dpCbNeck)
		'Step 2
		dpEndYoke.X = -gdBodyWidth
		dpEndYoke.Y = YokeDepth
		' Without darts the yoke neckline ends at the global neck point. With neckline darts (6),
		' CalcBackNecklineDarts sets the end from a dart base 3 in from center back.
		Select Case udtStyle.BDarts
			Case 0, 1, 5, 7 'No darts
				dpYokeDart.X = gdpBNeckPt.X
				dpYokeDart.Y = gdpBNeckPt.Y
			Case 6 ' Neckline darts
				dpP0.X = -(gdBodyWidth - 3)
				dpP0.Y = 0
				CalcBackNecklineDarts(dpP0, dpCbNeck.Y, dpYokeDart)
		End Select
		Select Case udtStyle.BDarts
			' Only the no-dart styles draw the yoke neckline arc here.
			Case 0, 1, 5, 7
				dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
				dpP1.Y = dpCbNeck.Y + udtSetting.BNeckHeight
				AddArcBP(dpCbNeck, dpP1, dpYokeDart)
				gdBNeckLength = LENGTHOFARC(dpCbNeck, dpP1, dpYokeDart)
		End Select
		Select Case udtStyle.BClosure
			Case 1, 2
				AddLineBP(dpEndYoke, dpCbNeck)
				dpP0.X = -(gdBodyWidth - 0.25)
				dpP0.Y = dpCbNeck.Y - 1
			' Closures 3 and 4 record the finished center back length and the first button height,
			' then draw a rectangle BExtension beyond center back between the neck and the yoke
			' depth.
			Case 3, 4
				DrawCB(dpEndYoke, dpCbNeck)
				gdFinCBLength = LINELENGTH(dpEndYoke, dpCbNeck)
				gdBStartButton = dpCbNeck.Y
				dpP0.X = -(gdBodyWidth + BExtension)
				dpP0.Y = dpCbNeck.Y
				dpP1.X = -(gdBodyWidth + BExtension)
				dpP1.Y = dpEndYoke.Y
				AddLineBP(dpP0, dpP1)
				dpP1.X = -(gdBodyWidth + BExtension)
				dpP1.Y = dpCbNeck.Y
				AddLineBP(dpCbNeck, dpP1)
				dpP1.X = -(gdBodyWidth + BExtension)
				dpP1.Y = YokeDepth
				AddLineBP(dpEndYoke, dpP1)
				dpP0.X = -(gdBodyWidth - 0.25)
				dpP0.Y = dpCbNeck.Y - 1
				DrawCBText(dpP0)
			Case 0
				' With no closure, the center back line is tagged as a mirror line through the
				' handle of the last entity drawn, unless YokeSeam is 4.
				If udtStyle.YokeSeam <> 4 Then
					DrawCB(dpEndYoke, dpCbNeck)
					bReturnVal = gActiveCAD.Last(glEHandle0)
					SetMirrorLineXData(glEHandle0)
				End If
		End Select
		'Step 6  Seam allowance
		If udtSetting.SeamAll > 0 Then
			Select Case udtStyle.BClosure
				Case 0
					dpP1.X = -(gdBodyWidth)
					dpP1.Y = dpCbNeck.Y + udtSetting.SeamAll
					DrawHemlineSeam(dpCbNeck, dpP1)
					dpP1.X = -(gdBodyWidth)
					dpP1.Y = dpEndYoke.Y - udtSetting.SeamAll
					DrawHemlineSeam(dpEndYoke, dpP1)
				Case Else
			End Select
		End If
	End Sub

	'=====================================================================================
	' This Sub draws the back strap or no strap neckline
	'=====================================================================================
	Friend Sub DrawStrappedBackNeckline(ByVal CbNeckPt As modStructures.Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		gActiveCAD.SetLayer(-1, iLayerNum)
		gActiveCAD.SetColor(-1, LayerColor)
		GetExtensions(FExtension, BExtension)
		CbNeckPt.X = -gdBodyWidth
		' The center back neck is computed directly from Cb - BNeckDepth, not from GetCbNeckPoint,
		' and then clamped with the same rules as the diamond neckline.
		CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
		If CbNeckPt.Y < BackFinLength Then
			CbNeckPt.Y = BackFinLength + 1
		ElseIf udtSetting.BNeckDepth < 3 Then
			CbNeckPt.Y = udtMeas.Cb - 3
		End If
		' Overwrites the global gdpBArmscyeInt. The strap meets the neckline StrapWidth in from
		' that point at the same height.
		gdpBArmscyeInt.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
		gdpBArmscyeInt.Y = gdpBShldPt.Y - 3 + udtSetting.BChestLevel - udtSetting.Armdrop
		Dim dpStrapIntercept As New modStructures.Point2d
		dpStrapIntercept.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
		dpStrapIntercept.Y = gdpBArmscyeInt.Y
		Select Case udtStyle.BNeckline
			Case 2
				dpP1.X = -(gdBodyWidth - 0.25)
				dpP1.Y = CbNeckPt.Y
				AddArcBP(CbNeckPt, dpP1, dpStrapIntercept)
				gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, dpStrapIntercept)
			Case 6
				dpP0.X = dpStrapIntercept.X - 1 + udtSetting.BNeckWidth
				dpP0.Y = CbNeckPt.Y + udtSetting.BNeckHeight
				AddLineBP(dpP0, dpStrapIntercept)
				' For the square shape only the strap-side line is counted in gdBNeckLength.
				gdBNeckLength = LINELENGTH(dpP0, dpStrapIntercept)
				dpP0.X = dpStrapIntercept.X - 1 + udtSetting.BNeckWidth
				dpP0.Y = CbNeckPt.Y + udtSetting.BNeckHeight
				AddLineBP(dpP0, CbNeckPt)
		End Select
	End Sub

	Friend Sub OffShoulderBackNeckline(ByVal NeckPt As modStructures.Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		gActiveCAD.SetLayer(-1, iLayerNum)
		gActiveCAD.SetColor(-1, LayerColor)
		Dim dpHem As New modStructures.Point2d
		dpHem.X = -gdBodyWidth
		' The neckline starts at center back, 1 below the neck point.
		dpHem.Y = NeckPt.Y - 1
		If udtStyleText.TrainStyle = "Cut On" Then
			HemAllowance = udtSetting.SeamAll
		End If
		' Hem shape 1 uses HemWidth as the hem allowance; every other shape uses SeamAll.
		If udtStyle.HemShape <> 1 Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If
		GetExtensions(FExtension, BExtension)
		' The center back line is drawn to the back finished length minus the center back
		' extension.
		DrawAlternateCenterBack(dpHem, BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)
		Select Case udtStyle.BNeckline
			Case 2
				dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
				dpP1.Y = dpHem.Y + udtSetting.BNeckHeight
				AddArcBP(dpHem, dpP1, NeckPt)
				gdBNeckLength = LENGTHOFARC(dpHem, dpP1, NeckPt)
			Case 3
				' The V neckline routine takes its own center back neck from GetCbNeckPoint, not
				' from dpHem.
				DrawBackVNeckline(NeckPt)
		End Select
	End Sub

	Friend Sub DrawCenterBackBoxPleat(ByVal CbNeckPt As modStructures.Point2d, ByVal CbHem As modStructures.Point2d)
		GetHemAllowance(HemAllowance)
		Select Case udtStyle.BNeckline
			Case 1, 17
				' The pleat fold sits half the pleat width beyond center back. For a jewel
				' neckline without a yoke it also rises 0.25 + PleatWidth/3, so a pleat width of 3
				' lifts it 1.25.
				gdpCbPleatAtNeck.X = CbNeckPt.X - (udtSetting.PleatWidth / 2)
				If udtStyle.BYoke Then
					gdpCbPleatAtNeck.Y = CbNeckPt.Y
				Else
					gdpCbPleatAtNeck.Y = CbNeckPt.Y + 0.25 + (udtSetting.PleatWidth / 3)
				End If
			Case Else
				gdpCbPleatAtNeck.X = CbNeckPt.X - (udtSetting.PleatWidth / 2)
				gdpCbPleatAtNeck.Y = CbNeckPt.Y
		End Select
		' Without a yoke, the neckline is continued from center back to the pleat as markings: a
		' curve for jewel and a straight line otherwise.
		If udtStyle.BYoke = False Then
			Select Case udtStyle.BNeckline
				Case 1, 17
					dpP1.X = CbNeckPt.X - 0.25
					dpP1.Y = CbNeckPt.Y
					DrawArcMarkings(CbNeckPt, dpP1, gdpCbPleatAtNeck)
				Case Else
					DrawMarkings(CbNeckPt, gdpCbPleatAtNeck)
			End Select
		End If
		dpP1.X = gdpCbPleatAtNeck.X
		dpP1.Y = CbHem.Y
		DrawCB(gdpCbPleatAtNeck, dpP1)
		'STEP 4 - Design the Center Back Hemline
		If udtSetting.SeamAll = 0 Then 'No seam allowance was selected then this is a fold mark
			dpP1.X = gdpCbPleatAtNeck.X
			dpP1.Y = CbHem.Y
			DrawHemline(CbHem, dpP1)
		End If
		If udtSetting.SeamAll > 0 Then
			Select Case udtStyle.BNeckline
				Case 1, 17
					dpP0.X = CbNeckPt.X
					dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll
					dpP1.X = CbNeckPt.X - 0.25
					dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
					DrawArcMarkings(gdpCbPleatAtNeck, dpP1, dpP0)
				Case Else
					dpP0.X = CbNeckPt.X
					dpP0.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
					dpP1.X = gdpCbPleatAtNeck.X
					dpP1.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
					DrawMarkings(dpP0, dpP1)
					dpP0.X = gdpCbPleatAtNeck.X
					dpP0.Y = gdpCbPleatAtNeck.Y + udtSetting.SeamAll
					DrawMarkings(dpP0, gdpCbPleatAtNeck)
			End Select
			' Hem shapes 1, 4 and 11 use the hem allowance and draw it only when HemlineTreatment
			' is 0. Other shapes always use SeamAll.
			Select Case udtStyle.HemShape
				Case 1, 4, 11
					If udtStyle.HemlineTreatment = 0 Then
						dpP0.X = CbNeckPt.X
						dpP0.Y = CbHem.Y - HemAllowance
						dpP1.X = gdpCbPleatAtNeck.X
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
						dpP0.X = gdpCbPleatAtNeck.X
						dpP0.Y = CbHem.Y
						dpP1.X = gdpCbPleatAtNeck.X
						dpP1.Y = CbHem.Y - HemAllowance
						DrawHemlineSeam(dpP0, dpP1)
					End If
				Case Else
					dpP0.X = CbNeckPt.X
					dpP0.Y = CbHem.Y - udtSetting.SeamAll
					dpP1.X = gdpCbPleatAtNeck.X
					dpP1.Y = CbHem.Y - udtSetting.SeamAll
					DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = gdpCbPleatAtNeck.X
					dpP0.Y = CbHem.Y
					dpP1.X = gdpCbPleatAtNeck.X
					dpP1.Y = CbHem.Y - udtSetting.SeamAll
					DrawHemlineSeam(dpP0, dpP1)
			End Select
		End If
	End Sub

End Module
