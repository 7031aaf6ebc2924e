Module modNecklineFacings
	''' <summary>
	''' Scratch points shared by every sub in this module. Each drawing step sets the coordinates it
	''' needs before use, so nothing in them is meant to carry from one call to the next.
	''' </summary>
	Private dpP0 As Point2d = Nothing
	Private dpP1 As Point2d = Nothing
	Private dpP2 As Point2d = Nothing
	Private bReturnVal As Boolean = Nothing

	Private BNeckPt As Point2d = Nothing
	Private Int1 As Point2d = Nothing
	''' <summary>
	''' Set by DrawFacingFrontShoulderLine and read later by DrawUpperOutsideEdge,
	''' DrawLowerOutsideEdge and TunicNecklineFrontFacing, so the shoulder line must be drawn before
	''' those.
	''' </summary>
	Private FShoulderPt As Point2d = Nothing
	Private BShoulderPt As Point2d = Nothing
	Private P0 As Point2d = Nothing
	Private P1 As Point2d = Nothing

	Private FHip As Double = Nothing
	Private BHip As Double = Nothing
	''' <summary>
	''' Filled by GetFacingExtensions. DrawUpperOutsideEdge and DrawLowerOutsideEdge read this
	''' module field directly, so GetFacingExtensions has to run before them.
	''' </summary>
	Private FExtension As Double = Nothing
	Private BExtension As Double = Nothing
	Private HemAllowance As Double = Nothing
	''' <summary>
	''' DrawLowerOutsideEdge reads this field for necklines 4 and 7, so every entry sub must set it
	''' before drawing.
	''' </summary>
	Private BustAdj As Double = Nothing

	Private CfHem As Point2d = Nothing
	Private FSideHem As Point2d = Nothing
	Private MaxZoom As Point2d = Nothing
	Private CfNeckPt As Point2d = Nothing
	Private FNeckPt As Point2d = Nothing
	Private CfWaistPt As Point2d = Nothing

	Private FrontFinLength As Double = Nothing
	Private BackFinLength As Double = Nothing
	Private SideDartAngle As Double = Nothing
	Private CbNeckPt As Point2d = Nothing


	''' <summary>
	''' Works out fin lengths, draws the front facing by neckline, draws back facings for a few
	''' styles, then moves the layers apart. The neckline cases that leave early skip the back
	''' facing and separation steps.
	''' </summary>
	Friend Sub SheathNecklineFacings() 'sheath, XL, petite sheath
		'--------------------------------------
		'Front Facing 	layer 129 	color 13
		'Back Facing 	layer 139 	color 11
		'--------------------------------------
		BustCupAdjustment(BustAdj)

		GetCfNeckPoint(CfNeckPt)
		GetCbNeckPoint(CbNeckPt)

		GetHemAllowance(HemAllowance)

		' The fin length becomes the Y of the facing's lower edge (CfHem.Y in
		' DrawCenterFrontFacing), so a minus sign puts it below the zero line. For example,
		' HipDepth 8 gives -4 for type 5.
		Select Case giGarmentType
			Case gtPMB08
				Select Case udtStyle.ULength
					Case 1, 0, 4
						FrontFinLength = -udtSetting.FinLength
					Case Else
						FrontFinLength = udtSetting.RaiseWaist
				End Select
				BackFinLength = FrontFinLength

			Case gtJumpsuit
				FrontFinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2

			Case gtDress, gtPMB05

				'front fin length
				Select Case udtStyle.FNeckline
					Case 43, 30
						FrontFinLength = udtSetting.RaiseWaist
					Case Else
						FrontFinLength = -udtSetting.FinLength
				End Select
				BackFinLength = -udtSetting.FinLength

			Case Else
				' GetSkirtFinLength fills both fin lengths for every other garment type.
				GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
		End Select 'end garment type

		GetFacingExtensions(FExtension, BExtension) 'needed for all garments

		CalcNeckline()
		CalcNeckShoulderPoints(BustAdj)

		'front neck facing
		Select Case udtStyleText.UStyle
			' This runs after the garment-type choice, so these styles override it. Cropped styles
			' put the lower edge on the zero line.
			Case "Cropped", "Crop Top"
				FrontFinLength = 0.0#
				BackFinLength = 0.0#
			Case "Peplum"
				Select Case udtStyleText.PeplumStyle
					Case "Straight", "Gathered", "Graduated", "Pleated"
						' These peplum styles keep the fin length already worked out by garment
						' type.
						FrontFinLength = FrontFinLength
					Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
						FrontFinLength = udtSetting.RaiseWaist
				End Select
		End Select 'front and back fin length

		'draw neckline
		Select Case udtStyleText.UStyle
			' This style gets no front facing here, but the back facing and separation steps below
			' still run.
			Case "Yoked with Placket"
			Case Else
				'draw the front facing part 
				Select Case udtStyle.FNeckline
					Case 60		'swing design
						' The swing design draws both the front and back pieces itself, seams
						' included, and then leaves the sub. The back-facing choice and piece
						' separation below never run for it.
						DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, lyFacingFront, colFacingFront)
						DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
						DrawFacingFrontShoulderLine(CfNeckPt)
						TunicNecklineFrontFacing()
						If udtSetting.SeamAll > 0 Then
							AddSeams(lyFacingFront, colFacingFront, True)
						End If
						'draw the back facing part
						DrawBackNeckline(BackFinLength - udtSetting.CbExtension, lyFacingBack, colFacingBack)
						DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, BExtension)
						DrawFacingBackShoulderLine(CbNeckPt)
						DrawBackUpperOutsideEdge(CbNeckPt, BackFinLength)
						DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength - udtSetting.CbExtension)
						If udtSetting.SeamAll > 0 Then
							AddSeams(lyFacingBack, colFacingBack, True)

						End If
						Exit Sub 'with asymetrical fronts
					Case 35 'jewel collar facing design
						' Sally and Shelley facings are drawn as complete pieces. The sub ends
						' before the shared front steps, back facings and separation.
						SallyNecklineFacing()
						Exit Sub
					Case 34, 42
						ShelleyNecklineFacing()
						Exit Sub
					Case 24 'pleated front facing
						' This replaces only the neckline curve; the center front, shoulder and
						' lower edges below still apply.
						PleatedFrontNeckFacing()
					Case Else
						DrawFrontNeckline(BustAdj, SideDartAngle, FrontFinLength - udtSetting.CfExtension, lyFacingFront, colFacingFront)
				End Select
				' Order matters here. DrawCenterFrontFacing rewrites the module CfNeckPt that is
				' passed on next, and the shoulder line sets FShoulderPt for DrawLowerOutsideEdge.
				DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
				DrawFacingFrontShoulderLine(CfNeckPt)
				DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CfExtension)
				If udtSetting.SeamAll > 0 Then 'draws seamline for the front facing only
					AddSeams(lyFacingFront, colFacingFront, True)
				End If
		End Select

		'back neck facings
		Select Case udtStyle.BNeckline
			' Only the three listed styles draw a back facing here; every other back neckline gets
			' none from this sub.
			Case 19, 46				'facings not needed on flat back, flat back with values inside edge free
			Case Else

				'archive
				Select Case udtStyleText.UStyle
					Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
						BackNecklineFacings()
				End Select
		End Select 'back neck facing

		'4/8/04
		Select Case giGarmentType
			Case 14
				' Zooms to everything drawn so far and reads MaxZoom from it. Both facing layers
				' are then placed 25 past MaxZoom.X so they clear the drawing.
				bReturnVal = gActiveCAD.SelectAll
				gActiveCAD.ZoomSelectedTool()
				GetCurrentZoomBP(dpP1, MaxZoom)

				dpP0.X = MaxZoom.X + 25
				dpP0.Y = 0.0#
				SeparatePieces(lyFacingFront, dpP0)
				dpP0.Y = 0.0#
				SeparatePieces(lyFacingBack, dpP0)
			Case Else
				' With hem shape 7 or 9 the back layer is shifted here. If gbComboFacing is also
				' set, it is shifted a second time below.
				If udtStyle.HemShape = 7 Or udtStyle.HemShape = 9 Then
					dpP0.X = -3
					dpP0.Y = 0.0#
					SeparatePieces(lyFacingBack, dpP0)
				End If
		End Select

		If gbComboFacing = True Then
			'separate them along the y axis to see both pieces:
			dpP0.X = -3
			dpP0.Y = 0.0#
			SeparatePieces(lyFacingBack, dpP0)
		End If
	End Sub

	''' <summary>
	''' Draws the pleated neckline as two arcs meeting at dpP2. For example, gdpFNeckPt.X 3,
	''' FNeckWidth 0.5, CfNeckPt.Y 14 and FNeckHeight 0 put dpP2 at (4.1875, 14.8125).
	''' </summary>
	Friend Sub PleatedFrontNeckFacing()

		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)
		' Refetched so that the arcs do not depend on whatever CfNeckPt the caller left.
		GetCfNeckPoint(CfNeckPt)

		dpP1.X = gdpFNeckPt.X + 0.25
		dpP1.Y = CfNeckPt.Y + 1.75
		dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
		dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
		AddArcBP(dpP2, dpP1, gdpFNeckPt)

		dpP1.X = -0.25
		dpP1.Y = CfNeckPt.Y
		dpP2.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
		dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
		AddArcBP(CfNeckPt, dpP1, dpP2)

	End Sub

	''' <summary>
	''' Front facing only, with no bust adjustment and no piece separation.
	''' </summary>
	Friend Sub ShirtNecklineFacings() 'july 28 2004

		'--------------------------------------
		'Front Facing 	layer 129 	color 13
		'Back Facing 	layer 139 	color 11
		'--------------------------------------
		'recalc the neckline--back not done yet
		CalcNeckline()
		GetFacingExtensions(FExtension, BExtension) 'also hem allow and back finlength
		GetCfNeckPoint(CfNeckPt)
		GetCbNeckPoint(CbNeckPt)
		GetHemAllowance(HemAllowance)
		' Garment types not listed keep whatever fin lengths the module fields hold from an
		' earlier call.
		Select Case giGarmentType
			Case gtTop, gtDress, gtJacket, gtSheath
				FrontFinLength = -udtSetting.FinLength
				BackFinLength = -udtSetting.FinLength
			Case gtJumpsuit
				FrontFinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2
		End Select

		' Zeroed because DrawLowerOutsideEdge reads the module BustAdj for necklines 4 and 7.
		BustAdj = 0.0#
		'front neck facing
		Select Case udtStyle.FNeckline
			Case 35 'jewel collar facing design
				SallyNecklineFacing()
				Exit Sub
			Case 34, 42
				ShelleyNecklineFacing()
				Exit Sub
			Case 24 'pleated front facing
				PleatedFrontNeckFacing()
			Case Else
				DrawFrontNeckline(BustAdj, 0, FrontFinLength - udtSetting.CfExtension, lyFacingFront, colFacingFront)
		End Select
		DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
		DrawFacingFrontShoulderLine(CfNeckPt)
		DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CfExtension)
		If udtSetting.SeamAll > 0 Then 'draws seamline for the front facing only
			AddSeams(lyFacingFront, colFacingFront, True)
		End If

		'back neck facings
		Select Case udtStyle.BNeckline
			Case 19, 46				'facings not needed on flat back, flat back with values inside edge free
			Case Else

				'archive
				Select Case udtStyleText.UStyle
					Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
						BackNecklineFacings()
				End Select
		End Select 'back neck facing

	End Sub

	Friend Sub NoDartNecklineFacings()
		'--------------------------------------
		'Front Facing 	layer 129 	color 13
		'Back Facing 	layer 139 	color 11
		'--------------------------------------
		GetCfNeckPoint(CfNeckPt)
		GetCbNeckPoint(CbNeckPt)
		Select Case giGarmentType
			Case gtJumpsuit
				FrontFinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2
				HemAllowance = udtSetting.SeamAll
			Case Else
				Select Case udtStyleText.UStyle
					Case "Capelet"
						' Example: Cf 15 gives 15 / 3 * 2 - 2 = 8. BackFinLength is left as it
						' was.
						FrontFinLength = udtMeas.Cf / 3 * 2 - 2 'see neckline by level
					Case "Tie Front"
						' The tie front stops 2 below the zero line while the back keeps the full
						' fin length.
						FrontFinLength = -2.0#
						BackFinLength = -udtSetting.FinLength
					Case Else
						FrontFinLength = -udtSetting.FinLength
						BackFinLength = -udtSetting.FinLength
				End Select
		End Select

		CalcNeckline()
		GetFacingExtensions(FExtension, BExtension)
		GetHemAllowance(HemAllowance)
		' With train style 1 the plain seam allowance is used as the hem allowance.
		If udtStyle.TrainStyle = 1 Then
			HemAllowance = udtSetting.SeamAll
		End If
		'front neck facing
		BustAdj = 0.0#
		Select Case udtStyle.FNeckline
			Case 35 'jewel collar facing design
				SallyNecklineFacing()
				Exit Sub
			Case 34, 42
				ShelleyNecklineFacing()
				Exit Sub
			Case 24 'pleated front facing
				PleatedFrontNeckFacing()
			Case Else
				DrawFrontNeckline(BustAdj, 0, FrontFinLength - udtSetting.CfExtension, lyFacingFront, colFacingFront)
		End Select
		DrawCenterFrontFacing(BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension)
		DrawFacingFrontShoulderLine(CfNeckPt)
		DrawLowerOutsideEdge(CfNeckPt, FrontFinLength - udtSetting.CfExtension)
		' The tie front facing gets no seam allowance here.
		If udtStyleText.UStyle <> "Tie Front" Then
			If udtSetting.SeamAll > 0 Then 'draws seamline for the front facing only
				AddSeams(lyFacingFront, colFacingFront, True)
			End If
		End If
		'back neck facings
		Select Case udtStyle.BNeckline
			Case 19, 46				'facings not needed on flat back, flat back with values inside edge free
			Case Else

				'archive
				Select Case udtStyleText.UStyle
					Case "Kimono Yoke with Pleats", "Oversized Kimono", "Square Hemline Top"
						BackNecklineFacings()
				End Select
		End Select 'back neck facing

		If gbComboFacing = True Then
			'separate them along the y axis to see both pieces:
			dpP0.X = -3
			dpP0.Y = 0.0#
			SeparatePieces(lyFacingBack, dpP0)
		End If

	End Sub


	''' <summary>
	''' Sets FShoulderPt along the shoulder from gdpFNeckPt and draws to it, then draws the upper
	''' outside edge, which starts from FShoulderPt.
	''' </summary>
	Friend Sub DrawFacingFrontShoulderLine(CfNeckPt As Point2d)

		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)
		'draw the shoulder line of the facing
		Select Case udtStyle.FNeckline
			Case 7 'SCOOP NECK
				'front facing shoulder line 3/25/04
				Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth - 1, FShoulderPt)
				AddLineBP(gdpFNeckPt, FShoulderPt)

			' No shoulder line is drawn and FShoulderPt is not updated. The upper edge for 22 and
			' 23 starts from gdpFArmscyeInt or gdpFShldPt instead.
			Case 22, 23
				'shawl collar:
			Case Else
				If gbComboFacing = False Then
					Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt)
				Else
					'50% shoulder length
					Locate(gdpFNeckPt, gdpFShldPt, gdFShLth, FShoulderPt)
				End If

				AddLineBP(gdpFNeckPt, FShoulderPt)
		End Select

		DrawUpperOutsideEdge(CfNeckPt)

	End Sub

	Friend Sub DrawUpperOutsideEdge(CfNeckPt As Point2d)
		'--------------------------------------------------------------------------------
		'This Sub draws the upper outside edge of the FRONT facing
		'and the bias tape / tunic stabilization stitch
		' Steps to achieve this:
		'   a - draw a line segment from the shoulder point perpendicular towards...
		'       the center front. (may be noted that length of the line will vary,
		'       depending on the length of the shoulder on the class's skirt front)
		'   b - then from the shoulder point draw a line segment down, (in most cases)
		'       perpendicular to line segment (a) and
		'   c - from the end point of segment (a) over towards the shoulder point
		'       to draw the inside band of the bias tape/tunic stitch
		'--------------------------------------------------------------------------------
		Dim P0 As Point2d = Nothing
		Dim P1 As Point2d = Nothing
		Dim FacingWidth As Double = Nothing

		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)

		' Combo facings replace the whole neckline-based outline.
		If gbComboFacing Then 'rolled placket facings
			'Create the front facings
			Select Case udtStyle.FDarts
				Case 0	'no darts
					ComboNoDartArmholeFacingFront(lyFacingFront, colFacingFront)
				Case Else
					ComboSheathArmholeFacingFront(lyFacingFront, colFacingFront)
			End Select
		Else
			' This waist-point swap is repeated in DrawLowerOutsideEdge and DrawCenterFrontFacing.
			' The three lists must stay the same or the edges of the piece will not meet.
			Select Case udtStyle.FNeckline
				Case 44, 45, 46, 50, 51, 52, 56, 59
					CfNeckPt.X = gdpCfWaistPt.X
					CfNeckPt.Y = gdpCfWaistPt.Y

				Case 47
					'no changes
				Case 48

				Case 49

				Case 53

				Case 54

				Case 55

			End Select 'cf neck point

			'outside edge of facing
			If udtStyle.FNeckline = 54 Then
				' Neckline 54 doubles the width here and in DrawLowerOutsideEdge.
				FacingWidth = udtSetting.FacingWidth * 2
			Else
				FacingWidth = udtSetting.FacingWidth
			End If
			' This is checked before the neckline, so jeans with zipper type 3 get this arc
			' whatever the neckline.
			If udtStyleText.UStyle = "Jeans" And udtSetting.ZipperType = 3 Then
				dpP0.X = -FacingWidth
				dpP0.Y = CfNeckPt.Y - FacingWidth
				dpP1.X = -(udtSetting.FacingWidth + 0.25)
				dpP1.Y = CfNeckPt.Y - FacingWidth
				AddArcBP(FShoulderPt, dpP1, dpP0)
			Else
				Select Case udtStyle.FNeckline
					Case 11, 12, 34, 42
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, FShoulderPt)
					Case 1, 24, 25, 31 'archive
						Select Case udtStyle.UClosure 'draws an arc shoulder line on the facing
							Case 3, 4, 17
								dpP0.X = -FacingWidth
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = -(udtSetting.FacingWidth + 0.25)
								dpP1.Y = CfNeckPt.Y - FacingWidth
								AddArcBP(FShoulderPt, dpP1, dpP0)

							Case Else
								If giGarmentType = gtJacket Then 'pant
									If udtStyle.Lining = 2 Then
										dpP0.X = -FacingWidth
										dpP0.Y = CfNeckPt.Y - FacingWidth
										dpP1.X = -(udtSetting.FacingWidth + 0.25)
										dpP1.Y = CfNeckPt.Y - FacingWidth
										AddArcBP(FShoulderPt, dpP1, dpP0)
									Else
										' Pants without lining 2, and non-pant garments, end the
										' arc at FExtension rather than at the facing width.
										dpP0.X = FExtension
										dpP0.Y = CfNeckPt.Y - FacingWidth
										dpP1.X = dpP0.X - 0.25
										dpP1.Y = CfNeckPt.Y - FacingWidth
										AddArcBP(FShoulderPt, dpP1, dpP0)
									End If
								Else
									dpP0.X = FExtension
									dpP0.Y = CfNeckPt.Y - FacingWidth
									dpP1.X = dpP0.X - 0.25
									dpP1.Y = CfNeckPt.Y - FacingWidth
									AddArcBP(FShoulderPt, dpP1, dpP0)
								End If
						End Select

					Case 13
						dpP1.X = 0.0#
						dpP1.Y = 0.0#
						' This edge runs straight to the origin.
						AddLineBP(FShoulderPt, dpP1)

					Case 3, 16, 19, 28, 40, 57
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(FShoulderPt, dpP1)

					' The edge drops straight down from the shoulder. For the waist-point
					' necklines CfNeckPt is the waist point, so the drop ends FacingWidth below
					' it.
					Case 44, 49, 50, 51, 52, 56, 58
						dpP1.X = FShoulderPt.X
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(FShoulderPt, dpP1)

					' The three shawl branches build the same inner corner P1. They differ only in
					' where the closing arc ends: at -FacingWidth for closures 3, 4, 17 and pant
					' closure 2, and at FExtension otherwise.
					Case 2, 27, 41, 46, 47
						Select Case udtStyle.UClosure
							Case 3, 4, 17 'archive
								'shawl collars
								dpP0.X = 0
								dpP0.Y = CfNeckPt.Y
								dpP1.X = -0.25
								dpP1.Y = CfNeckPt.Y
								dpP2.X = gdpFNeckPt.X + 0.6875
								dpP2.Y = CfNeckPt.Y + 1.8125
								' Example: gdpFNeckPt.X 3 and CfNeckPt.Y 14 put dpP2 at (3.6875,
								' 15.8125).
								LocatePtArc(dpP2, dpP1, dpP0, 0.25, P1)
								' LocatePtArc steps 0.25 along the arc from dpP2. If the point
								' lands above dpP2, the step is repeated in the other direction.
								If P1.Y > dpP2.Y Then 'change 0.25 to -0.25
									LocatePtArc(dpP2, dpP1, dpP0, -0.25, P1)
								End If
								LinePt(dpP2, P1, 0.25, -gdRAngle, P1)
								' P1 ends up udtSetting.FacingWidth from dpP2, toward the point
								' just found.
								Locate(dpP2, P1, udtSetting.FacingWidth, P1)
								AddLineBP(P1, FShoulderPt)
								dpP0.X = -FacingWidth
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = P1.X + 0.05
								dpP1.Y = P1.Y - 0.25
								AddArcBP(P1, dpP1, dpP0)

							Case 2 'pants
								If giGarmentType = gtJacket Then 'pants
									dpP0.X = 0
									dpP0.Y = CfNeckPt.Y
									dpP1.X = -0.25
									dpP1.Y = CfNeckPt.Y
									dpP2.X = gdpFNeckPt.X + 0.6875
									dpP2.Y = CfNeckPt.Y + 1.8125
									LocatePtArc(dpP2, dpP1, dpP0, 0.25, P1)
									If P1.Y > dpP2.Y Then 'change 0.25 to -0.25
										LocatePtArc(dpP2, dpP1, dpP0, -0.25, P1)
									End If
									LinePt(dpP2, P1, 0.25, -gdRAngle, P1)
									Locate(dpP2, P1, udtSetting.FacingWidth, P1)
									AddLineBP(P1, FShoulderPt)
									dpP0.X = -FacingWidth
									dpP0.Y = CfNeckPt.Y - FacingWidth
									dpP1.X = P1.X + 0.05
									dpP1.Y = P1.Y - 0.25
									AddArcBP(P1, dpP1, dpP0)
								Else
									dpP0.X = 0
									dpP0.Y = CfNeckPt.Y
									dpP1.X = -0.25
									dpP1.Y = CfNeckPt.Y
									dpP2.X = gdpFNeckPt.X + 0.6875
									dpP2.Y = CfNeckPt.Y + 1.8125
									LocatePtArc(dpP2, dpP1, dpP0, 0.25, P1)
									If P1.Y > dpP2.Y Then 'change 0.25 to -0.25
										LocatePtArc(dpP2, dpP1, dpP0, -0.25, P1)
									End If
									LinePt(dpP2, P1, 0.25, -gdRAngle, P1)
									Locate(dpP2, P1, udtSetting.FacingWidth, P1)
									AddLineBP(P1, FShoulderPt)
									dpP0.X = FExtension
									dpP0.Y = CfNeckPt.Y - FacingWidth
									dpP1.X = dpP0.X - 0.25
									dpP1.Y = CfNeckPt.Y - FacingWidth
									AddArcBP(P1, dpP1, dpP0)
								End If

							Case 0, 6
								dpP0.X = 0
								dpP0.Y = CfNeckPt.Y
								dpP1.X = -0.25
								dpP1.Y = CfNeckPt.Y
								dpP2.X = gdpFNeckPt.X + 0.6875
								dpP2.Y = CfNeckPt.Y + 1.8125
								LocatePtArc(dpP2, dpP1, dpP0, 0.25, P1)
								If P1.Y > dpP2.Y Then 'change 0.25 to -0.25
									LocatePtArc(dpP2, dpP1, dpP0, -0.25, P1)
								End If
								LinePt(dpP2, P1, 0.25, -gdRAngle, P1)
								Locate(dpP2, P1, udtSetting.FacingWidth, P1)
								AddLineBP(P1, FShoulderPt)
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = dpP0.X - 0.25
								dpP1.Y = CfNeckPt.Y - FacingWidth
								AddArcBP(P1, dpP1, dpP0)

							' Closures 1 and 5 draw no upper edge for these necklines.
							Case 1, 5
						End Select ' draw an arc shoulder point on the facing

					Case 54
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, FShoulderPt)

					' These necklines get an L-shaped edge: down from the shoulder, then across to
					' -FacingWidth.
					Case 6, 26, 48, 53
						dpP0.X = FShoulderPt.X
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, FShoulderPt)
						dpP0.X = FShoulderPt.X
						dpP0.Y = CfNeckPt.Y - FacingWidth
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, dpP1)

					Case 5, 55, 59
						' Example: gdpFNeckPt.X 3 and FacingWidth 2.5 give X 1.0, placed 1 above
						' the CF neck point.
						P0.X = gdpFNeckPt.X + 0.5 - FacingWidth
						P0.Y = CfNeckPt.Y + 1

						AddLineBP(P0, FShoulderPt)
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						dpP1.X = P0.X + 0.05
						dpP1.Y = P0.Y - 0.25
						AddArcBP(P0, dpP1, dpP0)

					Case 4, 17
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, FShoulderPt) 'increase facingdepth to the right or left as necessary

					Case 7, 15
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(FShoulderPt, dpP1)

					Case 30, 43
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						dpP1.X = FShoulderPt.X
						dpP1.Y = FShoulderPt.Y - 0.25
						AddArcBP(FShoulderPt, dpP1, dpP0)

					Case 22 'shawl collar 'shawls have fdepth up to ardepth	
						' For neckline 22 the edge starts at the armscye point, not the shoulder.
						dpP0.X = gdpFArmscyeInt.X
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(gdpFArmscyeInt, dpP0)
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, dpP1)
					Case 23
						' For neckline 23 the edge jogs 1 to the right of the shoulder point
						' before dropping.
						dpP0.X = gdpFShldPt.X + 1
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(gdpFShldPt, dpP0)
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, dpP1)
					Case 9, 10, 18, 45
						dpP0.X = FShoulderPt.X
						dpP0.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(FShoulderPt, dpP0)
						dpP1.X = -FacingWidth
						dpP1.Y = CfNeckPt.Y - FacingWidth
						AddLineBP(dpP0, dpP1)
				End Select
			End If
		End If

	End Sub 'draws the upper outside edge of the FRONT facing

	''' <summary>
	''' Vee closures draw an edge only for garment types 2, 4, 7 and 3, 5. Lap zippers draw none for
	''' the necklines in the empty case below.
	''' </summary>
	Friend Sub DrawLowerOutsideEdge(CfNeckPt As Point2d, FrontFinLength As Double)
		'----------------------------------------------------------------------------------
		'PURPOSE: Draws the lower outside edge of the front facing 
		' Steps to achieve this:
		'   a - draw a line segment from the front hem to the center front at the
		'       front neck
		'   b - then draw a line segment from the hem to the outside edge of the garment
		'   c - from the end point of line segment (a) draw a line segment back over...
		'       to the outside edge of the garment (opposite the CF)
		'   d - etc Go through this action for each front closure type
		'----------------------------------------------------------------------------------
		Dim FacingWidth As Double = Nothing

		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)

		'get the front and back hip sideseam points
		GetHip(FHip, BHip)

		Select Case udtStyle.FNeckline
			Case 44, 45, 46, 50, 51, 52, 56, 59
				CfNeckPt.X = gdpCfWaistPt.X
				CfNeckPt.Y = gdpCfWaistPt.Y

			Case 47
				'no changes
			Case 48

			Case 49

			Case 53

			Case 54

			Case 55

		End Select 'cf neck point

		If udtStyle.FNeckline = 54 Then
			FacingWidth = udtSetting.FacingWidth * 2
		Else
			FacingWidth = udtSetting.FacingWidth
		End If
		Select Case udtStyle.NeckFinish
			Case 100
				'facings placket folded back and negative facing draw
				CfHem.X = 0
				' Example: CfNeckPt.Y 14 and FacingWidth 2.5 put the hem at 14 - 2.5 - 6 = 5.5.
				CfHem.Y = CfNeckPt.Y - FacingWidth - 6
				dpP0.X = -FacingWidth
				dpP0.Y = CfHem.Y
				AddLineBP(CfHem, dpP0)
				dpP0.X = -FacingWidth
				dpP0.Y = CfHem.Y
				dpP1.X = -FacingWidth
				dpP1.Y = CfNeckPt.Y - FacingWidth
				AddLineBP(dpP0, dpP1)
				'add a peak for point piece placement
				dpP0.X = CfHem.X
				dpP0.Y = CfHem.Y + 1
				dpP1.X = -0.25
				dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
				DrawMarkings(dpP0, dpP1)
				If udtSetting.SeamAll > 0 Then
					Select Case udtStyle.UClosure
						Case 0
							dpP0.X = CfHem.X
							dpP0.Y = CfHem.Y - udtSetting.SeamAll
							DrawMarkings(CfHem, dpP0)
					End Select
				End If
			Case Else
				Select Case udtStyle.UClosure
					Case 10	'vee front closure

						Select Case giGarmentType
							Case gtTop, gtJacket, gtSheath
								Select Case udtStyleText.UStyle

									Case "Peplum"
										dpP0.X = 0.0#
										dpP0.Y = FrontFinLength
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)

										dpP0.X = FExtension - 3
										dpP0.Y = CfNeckPt.Y
										AddLineBP(FShoulderPt, dpP0)
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)

									Case Else
										'01-08-96 changed to make zoom line up w/finlength
										CfHem.X = -FExtension
										CfHem.Y = FrontFinLength - udtSetting.FrontHemDepth

										'draw side hem
										FSideHem.X = -FHip
										FSideHem.Y = FrontFinLength
										AddLineBP(CfHem, FSideHem)

										dpP0.X = FExtension - 3
										dpP0.Y = 0.0#
										AddLineBP(FShoulderPt, dpP0)
										dpP1.X = -(FExtension + 1)
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)

										dpP0.X = FSideHem.X
										dpP0.Y = FrontFinLength + 3
										AddLineBP(FSideHem, dpP0)

										dpP1.X = -(FExtension + 1)
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)

										dpP0.X = FExtension
										dpP0.Y = 0.0#
										AddLineBP(dpP0, CfHem)
								End Select

							Case gtDress, gtJumpsuit	'archive

								Select Case udtStyle.ULength
									Case 4
										dpP0.X = 0.0#
										dpP0.Y = FrontFinLength
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)
										dpP0.X = FExtension - 3
										dpP0.Y = 0.0#
										AddLineBP(FShoulderPt, dpP0)
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)
									Case Else
										dpP0.X = 0.0#
										dpP0.Y = FrontFinLength
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)
										dpP0.X = FExtension - 3
										dpP0.Y = CfNeckPt.Y - udtSetting.FNeckDepth
										AddLineBP(FShoulderPt, dpP0)
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)
								End Select

						End Select

					Case 2	'lap zipper closure

						' Jeans with zipper type 3 leave the sub here, so the zipper hem band at
						' the end is not drawn.
						If udtStyleText.UStyle = "Jeans" And udtSetting.ZipperType = 3 Then
							dpP0.X = -FacingWidth
							dpP0.Y = CfNeckPt.Y - FacingWidth
							dpP1.X = -FacingWidth
							dpP1.Y = FrontFinLength
							AddLineBP(dpP0, dpP1)
							dpP0.X = FExtension
							dpP0.Y = FrontFinLength
							dpP1.X = -FacingWidth
							dpP1.Y = FrontFinLength
							AddLineBP(dpP0, dpP1)
							Exit Sub
						End If

						Select Case udtStyle.FNeckline
							Case 5, 17, 22, 23, 26, 28, 48, 53, 54, 55, 57, 59, 3, 16, 6
								Select Case udtStyle.CollarStyle
									Case 33
										dpP0.X = FExtension
										dpP0.Y = FrontFinLength
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)
										dpP0.X = -FacingWidth
										dpP0.Y = CfNeckPt.Y - FacingWidth 'facing piece, same x as P1
										dpP1.X = -FacingWidth
										dpP1.Y = FrontFinLength
										AddLineBP(dpP0, dpP1)

									Case Else

										Select Case giGarmentType
											Case gtJacket
												dpP0.X = FExtension
												dpP0.Y = FrontFinLength
												dpP1.X = -FacingWidth
												dpP1.Y = FrontFinLength
												AddLineBP(dpP0, dpP1)
												dpP0.X = -FacingWidth
												dpP0.Y = CfNeckPt.Y - FacingWidth
												dpP1.X = -FacingWidth
												dpP1.Y = FrontFinLength
												AddLineBP(dpP0, dpP1)
											Case Else
												'bra lap zipper pant 1 blouses
												dpP0.X = FExtension
												dpP0.Y = CfNeckPt.Y - FacingWidth
												dpP1.X = -FacingWidth
												dpP1.Y = CfNeckPt.Y - FacingWidth
												AddLineBP(dpP0, dpP1)
										End Select 'blouses
								End Select

							Case 49, 50, 51, 52, 56, 58
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = FShoulderPt.X
								dpP1.Y = CfNeckPt.Y - FacingWidth
								AddLineBP(dpP0, dpP1)

							Case 4, 7, 9, 10, 15, 18, 45
								If giGarmentType = gtJacket Then
									dpP0.X = FExtension
									dpP0.Y = FrontFinLength
									dpP1.X = -FacingWidth
									dpP1.Y = FrontFinLength
									AddLineBP(dpP0, dpP1)
									dpP0.X = -FacingWidth
									dpP0.Y = CfNeckPt.Y - FacingWidth
									dpP1.X = -FacingWidth
									dpP1.Y = FrontFinLength
									AddLineBP(dpP0, dpP1)
								Else
									dpP0.X = FExtension
									dpP0.Y = CfNeckPt.Y - FacingWidth
									dpP1.X = -FacingWidth
									dpP1.Y = CfNeckPt.Y - FacingWidth
									AddLineBP(dpP0, dpP1)
								End If


							' These necklines draw no lower edge with a lap zipper.
							Case 8, 11, 12, 13, 14, 19, 20, 21, 24, 25, 27, 46, 47

						End Select 'closures

					Case 0, 6 'no closure and lap zipper w/tunics

						Select Case udtStyle.FNeckline
							Case 5, 17, 19, 22, 23, 26, 28, 40, 48, 53, 54, 55, 57, 59, 3, 16, 6
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = -FacingWidth
								dpP1.Y = CfNeckPt.Y - FacingWidth

								AddLineBP(dpP0, dpP1)

							Case 44, 49, 50, 51, 52, 56, 58
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = FShoulderPt.X
								dpP1.Y = CfNeckPt.Y - FacingWidth
								AddLineBP(dpP0, dpP1)

							Case 7
								dpP0.X = FExtension
								' Necklines 7 and 4 are measured from udtMeas.Cf, not CfNeckPt.
								' Example: Cf 14, BustAdj 0.5 and FacingWidth 2.5 give 14 + 1 + 1
								' - 2.5 = 13.5; neckline 4 adds 0.5 instead of 1.
								dpP0.Y = udtMeas.Cf + 1 + BustAdj * 2 - FacingWidth
								dpP1.X = -FacingWidth
								dpP1.Y = udtMeas.Cf + 1 + BustAdj * 2 - FacingWidth
								AddLineBP(dpP0, dpP1)

							Case 4
								dpP0.X = FExtension
								dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - FacingWidth
								dpP1.X = -FacingWidth
								dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 - FacingWidth
								AddLineBP(dpP0, dpP1)

							Case 9, 10, 15, 18, 45
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = -FacingWidth
								dpP1.Y = CfNeckPt.Y - FacingWidth
								AddLineBP(dpP0, dpP1)
						End Select '----- front lines

					Case 30, 43
						' The outer edge is a fold, so it is drawn as markings. With seams, the
						' marks move out by SeamAll; width 2.5 and SeamAll 0.625 put them at X
						' -3.125.
						dpP0.X = -FacingWidth
						dpP0.Y = CfNeckPt.Y - FacingWidth
						dpP1.X = -FacingWidth
						dpP1.Y = FrontFinLength
						DrawMarkings(dpP0, dpP1)

						dpP0.X = -FacingWidth
						dpP0.Y = FrontFinLength
						dpP1.X = 0.0#
						dpP1.Y = FrontFinLength
						AddLineBP(dpP0, dpP1)

						If udtSetting.SeamAll > 0 Then
							dpP0.X = -FacingWidth - udtSetting.SeamAll
							dpP0.Y = CfNeckPt.Y - FacingWidth + udtSetting.SeamAll
							dpP1.X = -FacingWidth - udtSetting.SeamAll
							dpP1.Y = FrontFinLength - udtSetting.SeamAll
							DrawMarkings(dpP0, dpP1)

							dpP0.X = -FacingWidth
							dpP0.Y = FrontFinLength - udtSetting.SeamAll
							dpP1.X = -FacingWidth - udtSetting.SeamAll
							dpP1.Y = FrontFinLength - udtSetting.SeamAll
							DrawMarkings(dpP0, dpP1)
						End If

						'archive
					Case 3, 4, 17
						Select Case udtStyle.FNeckline
							Case 4, 7
								dpP0.X = -FacingWidth
								dpP0.Y = CfNeckPt.Y - FacingWidth
								dpP1.X = -FacingWidth
								dpP1.Y = FrontFinLength
								AddLineBP(dpP0, dpP1)

								dpP0.X = FExtension
								dpP0.Y = FrontFinLength
								dpP1.X = -FacingWidth
								dpP1.Y = FrontFinLength
								AddLineBP(dpP0, dpP1)
							Case Else
								' For these closures the hem shape decides the lower edge.
								Select Case udtStyle.HemShape
									Case 3, 9 'point, scallop = V cf hem
										DrawVFrontHemShape(FrontFinLength)
									Case 4 'sloping v 'jacket vest
										DrawWeskitHemShape(FrontFinLength)
									Case 11 'semi-circular 'circular
										DrawRoundFrontHemShape(FrontFinLength)
									Case Else
										'additions to fix tie front too many lines 9/3/03
										If udtStyleText.UStyle = "Tie Front" Then
											' The tie front edge stops at the zero line, and the
											' hem at the fin length is a separate tail line.
											dpP0.X = -FacingWidth
											dpP0.Y = CfNeckPt.Y - FacingWidth
											dpP1.X = -FacingWidth
											dpP1.Y = 0.0#
											AddLineBP(dpP0, dpP1)

											'------------------------------------------------------------------
											'position for the tail end of the front facing
											'adjustment for latest tie front pattern
											'add 13cm to the tail for pulling into front after ties are pulled up to front
											'------------------------------------------------------------------
											dpP0.X = FExtension
											dpP0.Y = FrontFinLength
											dpP1.X = 0.0#
											dpP1.Y = FrontFinLength
											AddLineBP(dpP0, dpP1)
										Else
											Select Case udtStyle.FNeckline
												Case 49, 50, 51, 52, 56, 58
													dpP0.X = -FacingWidth
													dpP0.Y = CfNeckPt.Y - FacingWidth
													dpP1.X = FShoulderPt.X
													dpP1.Y = CfNeckPt.Y - FacingWidth
													AddLineBP(dpP0, dpP1)

													dpP0.X = -FacingWidth
													dpP0.Y = CfNeckPt.Y - FacingWidth
													dpP1.X = -FacingWidth
													dpP1.Y = FrontFinLength
													AddLineBP(dpP0, dpP1)

													dpP0.X = FExtension
													dpP0.Y = FrontFinLength
													dpP1.X = -FacingWidth
													dpP1.Y = FrontFinLength
													AddLineBP(dpP0, dpP1)
												Case Else
													'blouses crop tops
													dpP0.X = -FacingWidth
													dpP0.Y = CfNeckPt.Y - FacingWidth
													dpP1.X = -FacingWidth
													dpP1.Y = FrontFinLength
													AddLineBP(dpP0, dpP1)

													dpP0.X = FExtension
													dpP0.Y = FrontFinLength
													dpP1.X = -FacingWidth
													dpP1.Y = FrontFinLength
													AddLineBP(dpP0, dpP1)
											End Select
										End If
								End Select
						End Select ' for finlengths
				End Select 'closure and cf neck depth
		End Select 'placket neck finish

		'draw the top or hem band for a zipper
		Select Case udtStyle.UClosure
			' This runs on every path except jeans with zipper type 3, including neck finish 100.
			Case 0, 2, 6 'no closure and lap zipper w/tunics
				'----------------------------------------------------
				'if band add code to draw top or hem line of facings
				'----------------------------------------------------
				Select Case udtStyle.HemShape
					Case 4
						DrawWeskitHemShapeForZipper(FrontFinLength)
					Case 3, 9 'point, scallop = V cf hem
						DrawVFrontHemShapeForZipper(FrontFinLength)
					Case 7
						DrawStraightFrontHemShapeForZipper(FrontFinLength)
					Case 11
						DrawRoundFrontHemShapeForZipper(FrontFinLength)
				End Select
		End Select

	End Sub 'draws the lower outside edge of the FRONT facing

	Friend Sub DrawCenterFrontFacing(BustAdj As Double, FrontFinLength As Double, FExtension As Double)
		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)
		'--------------------------------

		GetCfNeckPoint(CfNeckPt)

		Select Case udtStyle.FNeckline
			Case 44, 45, 46, 50, 51, 52, 56, 59
				CfNeckPt.X = gdpCfWaistPt.X
				CfNeckPt.Y = gdpCfWaistPt.Y

			Case 47
				'no changes
			Case 48

			Case 49

			Case 53

			Case 54

			Case 55

		End Select 'cf neck point
		FNeckPt.X = gdpFNeckPt.X
		FNeckPt.Y = gdpFNeckPt.Y

		CfHem.X = 0.0#
		CfHem.Y = FrontFinLength
		' Closures 0, 6, 13 and the non-jeans branch of 2 replace this value below.
		Select Case udtStyle.NeckFinish
			Case 100
				CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 6
			Case Else
		End Select
		' Every closure routine below receives SeamAll as the hem allowance, whatever the caller
		' worked out.
		HemAllowance = udtSetting.SeamAll

		Select Case udtStyle.UClosure
			Case 0, 6, 13
				Select Case udtStyle.FNeckline
					Case 60		'swing design
						' Example: CfNeckPt.Y 14 and FNeckDepth 4 give 12. This is the same depth
						' at which the tunic line meets the center front.
						CfHem.Y = CfNeckPt.Y - udtSetting.FNeckDepth / 2
					Case 54
						CfHem.X = 0
						' Example: 14 - 2.5 - 2 + 0.5 = 10 with FacingWidth 2.5 and FNeckHeight
						' 0.5.
						CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 2 + udtSetting.FNeckHeight
					Case Else
						CfHem.X = 0
						CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
				End Select
				DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, 0.0#, lyFacingFront, colFacingFront)

			Case 3, 4
				DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)

			Case 100, 2
				If udtStyleText.UStyle = "Jeans" And udtSetting.ZipperType = 3 Then
					CfHem.X = 0
					CfHem.Y = FrontFinLength
					DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)
				Else
					CfHem.X = 0
					CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
					Select Case udtStyle.FNeckline
						Case 54
							CfHem.X = 0
							CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 2 + udtSetting.FNeckHeight
					End Select
					DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, 0.0#, lyFacingFront, colFacingFront)
				End If

			Case 17
				Select Case udtStyleText.UStyle
					Case "Pie Wedge Top"
						CfHem.X = 0
						CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
						DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, 0.0#, lyFacingFront, colFacingFront)
					Case Else
						DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)
				End Select

			Case 12
				DrawSurpliceClosure(FExtension, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)

			Case 5
				DrawButtonPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)

			Case 8
				DrawHiddenPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)

			Case 10 'vee front closure
				DrawVeeFrontClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, lyFacingFront, colFacingFront)

			Case 11 'diagonal closure
				DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, lyFacingFront, colFacingFront)
			' Other closures draw no center front edge, only the label.
			Case Else

		End Select 'closure
		'label
		dpP0.X = -(udtSetting.FacingWidth - 0.25)
		dpP0.Y = CfNeckPt.Y - 0.5
		' DrawText reads gsPieceName, so the name must be set first.
		gsPieceName = "Neck Facing Front"
		DrawText(dpP0, lyFacingFront)

	End Sub 'center front facing

	''' <summary>
	''' Also sets the globals gdFHemlineExt and gdBHemlineExt, which other code may read.
	''' </summary>
	Friend Sub GetFacingExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
		'---------------------------------------------
		'This Sub retrieves the facing extensions for
		'the front and back facings.
		'------------------------------------------------------------------------
		'Extending the Shoulder of the Facings and the entities to other pieces
		'------------------------------------------------------------------------
		Dim FacingToExtend As Double = Nothing

		'---------------------------------------------
		If udtSetting.ButtonWidth < 0.75 Then FacingToExtend = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then FacingToExtend = 0.5

		Select Case udtStyle.FNeckline
			Case 28
				FacingToExtend = FacingToExtend + 0.25
		End Select

		Select Case udtStyle.UClosure	'front
			Case 3
				' Example: ButtonWidth 1 gives 0.5 + 0.5 = 1.0.
				FExtension = udtSetting.ButtonWidth / 2 + FacingToExtend
				gdFHemlineExt = udtSetting.ButtonWidth / 2 + FacingToExtend
			Case 12
				FExtension = udtMeas.BustPoint + 1
				gdFHemlineExt = udtMeas.BustPoint - 0.25
			Case 4
				' Example: BustPoint 3.5 and ButtonWidth 1 give 2.5 + 1.0 = 3.5.
				FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + FacingToExtend)
				gdFHemlineExt = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + FacingToExtend)
			Case 2
				FExtension = 0.0#
				gdFHemlineExt = 0.0#
			Case 17
				FExtension = 0.0#
				gdFHemlineExt = 0.0#
			Case 8
				' Example: ButtonWidth 1 gives 1.0 * 7 - 0.5 = 6.5, while the hemline extension
				' stays 1.0.
				FExtension = (udtSetting.ButtonWidth / 2 + FacingToExtend) * 7 - 0.5
				gdFHemlineExt = udtSetting.ButtonWidth / 2 + FacingToExtend
			Case 11
				FExtension = udtMeas.BustPoint + 1
				gdFHemlineExt = 0.0#
			Case 10
				FExtension = udtMeas.BustPoint + 1
				gdFHemlineExt = 0.0#

			Case Else
				FExtension = 0.0#
				gdFHemlineExt = 0.0#
		End Select 'front closure zipper etc.

		Select Case udtStyle.BClosure	'back
			Case 3
				BExtension = udtSetting.ButtonWidth / 2 + FacingToExtend
				gdBHemlineExt = udtSetting.ButtonWidth / 2 + FacingToExtend
			Case 4
				' Example: BWidth 16 gives 16 / 2 * 0.75 = 6.
				BExtension = udtMeas.BWidth / 2 * 0.75
				gdBHemlineExt = 0.0#
			Case Else
				BExtension = 0.0#
				gdBHemlineExt = 0.0#
		End Select 'back closure zipper etc.

	End Sub 'determines the extensions of the facings

	''' <summary>
	''' Uses FShoulderPt, so DrawFacingFrontShoulderLine must run first.
	''' </summary>
	Friend Sub TunicNecklineFrontFacing()
		'-----------------------------
		'This Sub is the tunic neckline closure Sub used for
		'the facings.
		'-----------------------------
		Dim FrontNeckDepth As Double = udtSetting.FNeckDepth / 2
		Dim p10 As Point2d = Nothing
		Dim p11 As Point2d = Nothing

		gActiveCAD.SetLayer(-1, lyFacingFront)
		gActiveCAD.SetColor(-1, colFacingFront)

		' Refetched, so any waist-point swap made by DrawCenterFrontFacing does not carry over.
		GetCfNeckPoint(CfNeckPt)
		p10.X = CfNeckPt.X - 0.5 + udtSetting.FNeckWidth
		p10.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
		'-----------------------------
		p11.X = -udtSetting.FacingWidth
		p11.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight - udtSetting.FacingWidth
		dpP1.X = FShoulderPt.X
		dpP1.Y = FShoulderPt.Y - 0.25
		AddArcBP(FShoulderPt, dpP1, p11)

		dpP1.X = p11.X
		' Example: CfNeckPt.Y 14 and FNeckDepth 4 end this line at 13, and the closing line starts
		' at the center front at 12.
		dpP1.Y = CfNeckPt.Y - (FrontNeckDepth * 1 - 1)
		AddLineBP(p11, dpP1)

		dpP0.X = CfNeckPt.X
		dpP0.Y = CfNeckPt.Y - FrontNeckDepth * 1
		AddLineBP(dpP0, dpP1)

	End Sub

End Module
