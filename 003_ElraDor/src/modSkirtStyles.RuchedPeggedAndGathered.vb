' Drafts skirt pattern pieces as CAD lines, arcs, markings, grainlines and labels: a three-piece
' ruched back, a pegged front and back, a straight gathered front and back, and a front with a
' stepped inset side. Each routine picks a layer and color, then sets waist, hip and hem points,
' mostly from GetKnitSkirtDimensions and a hemline calculation. It adjusts those points for the
' waistline, fit, closure and hem options in udtStyle and udtSetting, then draws the outline. The
' points are shared rather than local (CfWaistPt, BSideHip, DartPt1, dpP0 and others), so each
' routine resets them first, and a later call sees whatever an earlier one left behind. Y = 0 is
' the hem baseline, with the hip and waist above it. Seam allowances are added after the outlines
' when SeamAll is positive, and PeggedSkirtFront ends by calling PeggedSkirtBack.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modSkirtStyles
	
	''' <summary>
	''' Splits the back into three layers: center back out to the first dart line, a side-back panel
	''' between the two dart lines, and a side piece out to the side seam.
	''' </summary>
	Friend Sub RuchedSkirtBack()

		gActiveCAD.SetLayer(-1, lyLBack)
		gActiveCAD.SetColor(-1, colLBack)

		' Replaces whatever an earlier routine left in the shared waist and hip points; the
		' hemline call then derives CbHem and BSideHem from the side hip.
		GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
		CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

		' The first dart line sits BDartPosition from center back, and the second a further half
		' of the remaining back waist; BWaist 8 and BDartPosition 3 give a distance of (8 - 3) / 2
		' = 2.5.
		Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
		Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)

		' Overrides the hemline result so center back hem lies directly below the center back
		' waist, on the baseline.
		CbHem.X = CbWaistPt.X
		CbHem.Y = 0

		' The R points start equal to the L points so neighboring pieces share waist corners; the
		' natural-elastic branch later moves all four together, keeping them equal.
		RDart1.X = LDart1.X
		RDart1.Y = LDart1.Y
		RDart2.X = LDart2.X
		RDart2.Y = LDart2.Y

		DartPt1.X = LDart1.X
		' Both dart tips sit LBDartLength below the first dart's waist point at one common height,
		' so the two panel seams end level.
		DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
		DartPt2.X = LDart2.X
		DartPt2.Y = DartPt1.Y

		' Hem points at Y = 0 under each dart tip feed SkirtBackRuchedHemShapes.
		BCenterHem.X = DartPt1.X
		BCenterHem.Y = 0
		BPanelHem.X = DartPt2.X
		BPanelHem.Y = 0

		' BMidHip, 0.25 above the side hip, is the middle point that AddArcBP and LocatePtArc use
		' to shape the waist-to-hip curve.
		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25

		'BACK CENTER SKIRT

		Select Case udtStyle.LWaist

			' For banded waists, a long skirt gets the empire gored back and other skirts a plain
			' line to the first dart; non-skirt garments get a casing instead.
			Case modParameters.gWaistlineStyle.cEmpireWaist, modParameters.gWaistlineStyle.cWaistYoke, modParameters.gWaistlineStyle.cBasicWaistband, modParameters.gWaistlineStyle.cSailorWaist

				If giGarmentType = gGarmentStyle.cSkirt Then

					Select Case udtStyle.ULength

						Case gHemlineLength.cLongSkirt
							EmpireTenGoredBack(CbWaistPt, LDart1, LDart2)

						Case Else
							AddLineBP(CbWaistPt, LDart1)

					End Select

				Else
					DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)

				End If

			Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cSailorElastic

				AddLineBP(CbWaistPt, LDart1)
				' Elastic waist length runs from center back to the side waist.
				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

			Case modParameters.gWaistlineStyle.cNaturalElastic

				' The length is taken before the waist is lowered below, so it reflects the
				' drafted waist.
				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

				Select Case udtStyle.WaistFit

					Case gFitType.cWaistDart

						' Natural elastic sits LYokeDepth lower: a straight drop for dart fit,
						' otherwise a move of that length along the curve toward the hip.
						BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth

					Case Else

						LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)

				End Select

				' Every waist point takes the new side waist height so the waistline stays level,
				' and the dart tips drop by the yoke depth so dart length is kept; with dart fit
				' and yoke depth 1.5, all of them move down 1.5.
				CbWaistPt.Y = BSideWaist.Y
				LDart1.Y = CbWaistPt.Y
				RDart1.Y = LDart1.Y
				RDart2.Y = LDart1.Y
				LDart2.Y = LDart1.Y
				DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
				DartPt2.Y = DartPt1.Y

				AddLineBP(CbWaistPt, LDart1)

		End Select

		'BACK SKIRT HEM LINE

		SkirtBackSeams(CbWaistPt, CbHem)

		AddLineBP(LDart1, DartPt1)
		FilledRectangleMarking(DartPt1)

		' The kick pleat lands on the center back layer, which is still current here.
		If udtStyle.BKickPleat Then DrawBackKickPleat(0)

		'PIECE NAME
		dpP0.X = -(gdBodyWidth - 0.5)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Back"
		DrawText(dpP0, lyLBack)

		'BACK SIDE SKIRT

		gActiveCAD.SetLayer(-1, lyLSBack)
		gActiveCAD.SetColor(-1, colLSBack)

		' The side-back top edge is drawn only for a skirt that is not long, or for a non-skirt
		' with an elastic waist; other cases draw no top edge on this layer here.
		If giGarmentType = gGarmentStyle.cSkirt Then

			If udtStyle.ULength <> gHemlineLength.cLongSkirt Then
				AddLineBP(LDart1, RDart2)
			End If
		Else

			Select Case udtStyle.LWaist

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(LDart1, RDart2)

			End Select

		End If


		'BOUNDARY LINE
		AddLineBP(RDart1, DartPt1)
		FilledRectangleMarking(DartPt1)

		AddLineBP(LDart2, DartPt2)
		FilledRectangleMarking(DartPt2)

		'GRAIN LINE
		dpP0.X = DartPt1.X + 1
		' Grainline runs from 1 below the waist to 1 above the hem, 1 away from the first dart
		' line.
		dpP0.Y = BSideWaist.Y - 1
		dpP1.X = DartPt1.X + 1
		dpP1.Y = 1
		DrawGrainline(dpP0, dpP1)

		'PIECE NAME
		dpP0.X = DartPt1.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Side Back"
		DrawText(dpP0, lyLSBack)


		'BACK SIDE SEAMLINE
		gActiveCAD.SetLayer(-1, lyLSSBack)
		gActiveCAD.SetColor(-1, colLSSBack)

		' Same condition as the side-back top edge, applied to the side piece's waist from side
		' seam to second dart.
		If giGarmentType = gGarmentStyle.cSkirt Then

			If udtStyle.ULength <> gHemlineLength.cLongSkirt Then
				AddLineBP(BSideWaist, LDart2)
			End If
		Else

			Select Case udtStyle.LWaist

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(BSideWaist, LDart2)

			End Select

		End If

		AddLineBP(RDart2, DartPt2)
		FilledRectangleMarking(DartPt2)

		'BACK SIDE SKIRT SEAMS
		Select Case udtStyle.WaistFit

			' Dart fit gives a straight side seam to the hip, drawn as markings when side buttons
			' close it; other fits curve through BMidHip.
			Case gFitType.cWaistDart

				Select Case udtStyle.LClosure

					Case gClosures.cSideButtons
						DrawMarkings(BSideWaist, BSideHip)

					Case Else
						AddLineBP(BSideWaist, BSideHip)

				End Select

			Case Else
				AddArcBP(BSideWaist, BMidHip, BSideHip)

		End Select

		' A ruched sweep sets the side hem 1 lower in X than the hip, so the seam below the hip
		' slants; other sweeps keep it vertical.
		If udtStyle.HemlineSweep = gSkirtStyle.cRuchedSkirt Then
			BSideHem.X = BSideHip.X - 1
		Else
			BSideHem.X = BSideHip.X
		End If
		BSideHem.Y = 0


		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
		Else
			AddLineBP(BSideHip, BSideHem)
		End If
		FilledRectangleMarking(BSideHip)

		'GRAIN LINE
		dpP0.X = BSideHip.X - 2
		dpP0.Y = BSideWaist.Y - 1
		dpP1.X = BSideHip.X - 2
		dpP1.Y = 1
		DrawGrainline(dpP0, dpP1)


		'PIECE NAME
		dpP0.X = DartPt2.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Side Back"
		DrawText(dpP0, lyLSSBack)

		' Runs after the side hem point is final and receives the corners of all three pieces.
		SkirtBackRuchedHemShapes(CbHem, BCenterHem, BPanelHem, LDart1, RDart1, RDart2, LDart2, DartPt1, DartPt2, BSideHip, BSideHem)

		If udtStyle.LClosure = gClosures.cSideButtons Then
			BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
		End If

		' Allowances go on each layer only after its outline, hem shapes and closure are all
		' drawn.
		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLBack, colLBack, True)
			AddSeams(lyLSBack, colLSBack, True)
			AddSeams(lyLSSBack, colLSSBack, True)
		End If

		' Pieces are spread by layer to offsets from the front side hip: side back at -13, center
		' back at -19, side piece at -9.
		dpP0.X = FSideHip.X - 13
		dpP0.Y = 0
		SeparatePieces(lyLSBack, dpP0)

		dpP0.X = FSideHip.X - 19
		dpP0.Y = 0
		SeparatePieces(lyLBack, dpP0)

		dpP0.X = FSideHip.X - 9
		dpP0.Y = 0
		SeparatePieces(lyLSSBack, dpP0)

	End Sub

	''' <summary>
	''' Pegs the front by swinging the side seam about a pivot on the hem line, then restoring the
	''' measured hip-to-hem and waist-to-hip lengths on the rotated side.
	''' </summary>
	Friend Sub PeggedSkirtFront()

		Dim dArc As Double
		Dim eFrontArc As Double
		Dim dpTemp1 As modStructures.Point2d

		Try

			gActiveCAD.SetLayer(-1, lyLFront)
			gActiveCAD.SetColor(-1, colLFront)

			dArc = 0
			eFrontArc = 0

			GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			SkirtFrontSeams(CfWaistPt, CfHem)

			Select Case udtStyle.LWaist

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

			End Select

			'FOR BELOW STRAIGHT SIDE FRONT
			dpTemp1.X = FSideHip.X
			' Keeps the unmoved hip X, which later becomes the side hem X.
			dpTemp1.Y = FSideHip.Y

			'FRONT HIP OF SKIRT
			dpP0.X = FSideHip.X
			' The waist-to-hip curve through a point 0.25 above the hip is measured before
			' anything moves, so it can be rebuilt at the same length.
			dpP0.Y = FSideHip.Y + 0.25
			'ARC LENGTH TO BE MAINTAINED
			eFrontArc = LENGTHOFARC(FSideWaist, dpP0, FSideHip)

			FSideHem.X = FSideHip.X
			FSideHem.Y = 0

			' Straight hip-to-hem distance, also restored after rotation.
			dArc = LINELENGTH(FSideHip, FSideHem)


			' The pivot lies on the hem line at X = -3, below DartPt1 at center-front waist
			' height.
			DartPt1.X = -3
			DartPt1.Y = CfWaistPt.Y

			DartPoint.X = DartPt1.X
			DartPoint.Y = 0

			' Converts the SkirtGathers amount, measured over the DartPt1-to-pivot distance, to an
			' angle; the back uses its negative.
			DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.SkirtGathers)

			' Each side point is turned about the pivot by DartAngle at its own distance, so it
			' stays on a circle around the pivot.
			LegLength = LINELENGTH(DartPoint, FSideWaist)
			LinePt(DartPoint, FSideWaist, LegLength, DartAngle, FSideWaist)

			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y + 0.25

			LegLength = LINELENGTH(DartPoint, dpP0)
			LinePt(DartPoint, dpP0, LegLength, DartAngle, FMidHip)

			LegLength = LINELENGTH(DartPoint, FSideHip)
			LinePt(DartPoint, FSideHip, LegLength, DartAngle, FSideHip)

			' Pulls the rotated hip along the line from the side hem so it lies dArc from it
			' again.
			Locate(FSideHem, FSideHip, dArc, FSideHip)

			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25

			' Places the waist so the curve from the new hip through FMidHip has the measured
			' length eFrontArc.
			LocatePtArc(FSideHip, FMidHip, FSideWaist, eFrontArc, FSideWaist)

			Select Case udtStyle.LWaist

				Case gWaistlineStyle.cBasicWaistband, gWaistlineStyle.cEmpireWaist, gWaistlineStyle.cWaistYoke, gWaistlineStyle.cSailorWaist

					DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(CfWaistPt, FSideWaist)

			End Select

			AddArcBP(FSideWaist, FMidHip, FSideHip)
			FilledRectangleMarking(FSideHip)

			If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

			'FOR BELOW STRAIGHT SIDE FRONT
			FSideHem.X = dpTemp1.X
			' The side seam runs from the moved hip back down to the original hip X at the hem,
			' which tapers the skirt.
			FSideHem.Y = 0
			AddLineBP(FSideHip, FSideHem)

			Select Case udtStyleText.TrainStyle

				Case "Cut On"
					CutOnTrainStraightFront(CfHem, FSideHem)

				Case Else
					SkirtFrontHemShapes(CfHem, FSideHem)

			End Select

			If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

			If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

			'PIECE NAME
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, lyLFront)

			' The back recomputes the shared points before use; if the front fails earlier, the
			' catch below skips the back too.
			PeggedSkirtBack()


		Catch ex As Exception

			' Any exception goes to GeneralError with this routine's name, and the remaining steps
			' are skipped.
			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	''' <summary>
	''' Same measure, rotate and restore sequence as the front, with the pivot 3 from -gdBodyWidth
	''' and the angle negated so the side turns the other way.
	''' </summary>
	Friend Sub PeggedSkirtBack()

		Dim dArc As Double
		Dim eBackArc As Double
		Dim dpTemp1 As modStructures.Point2d
		Dim dpTemp2 As modStructures.Point2d

		Try

			gActiveCAD.SetLayer(-1, lyLBack)
			gActiveCAD.SetColor(-1, colLBack)

			GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
			CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

			SkirtBackSeams(CbWaistPt, CbHem)

			Select Case udtStyle.LWaist

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

			End Select


			dpTemp1.X = BSideHip.X
			dpTemp1.Y = BSideHip.Y

			'BACK SIDE HIP OF SIDE
			dpP0.X = BSideHip.X
			dpP0.Y = BSideHip.Y + 0.25
			'ARC LENGTH TO BE MAINTAINED
			eBackArc = LENGTHOFARC(BSideWaist, dpP0, BSideHip)

			BSideHem.X = BSideHip.X
			BSideHem.Y = 0

			dArc = LINELENGTH(BSideHip, BSideHem)

			DartPt1.X = -(gdBodyWidth - 3)
			' A body width of 20 puts the pivot at X = -17.
			DartPt1.Y = CbWaistPt.Y

			DartPoint.X = DartPt1.X
			DartPoint.Y = 0

			DartAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.SkirtGathers)

			LegLength = LINELENGTH(DartPoint, BSideWaist)
			LinePt(DartPoint, BSideWaist, LegLength, -DartAngle, BSideWaist)

			dpP0.X = BSideHip.X
			dpP0.Y = BSideHip.Y + 0.25

			LegLength = LINELENGTH(DartPoint, dpP0)
			LinePt(DartPoint, dpP0, LegLength, -DartAngle, dpTemp2)

			LegLength = LINELENGTH(DartPoint, BSideHip)
			LinePt(DartPoint, BSideHip, LegLength, -DartAngle, BSideHip)

			Locate(BSideHem, BSideHip, dArc, BSideHip)

			dpTemp2.X = BSideHip.X
			dpTemp2.Y = BSideHip.Y + 0.25

			LocatePtArc(BSideHip, dpTemp2, BSideWaist, eBackArc, BSideWaist)

			Select Case udtStyle.LWaist

				Case gWaistlineStyle.cBasicWaistband, gWaistlineStyle.cEmpireWaist, gWaistlineStyle.cWaistYoke, gWaistlineStyle.cSailorWaist

					' With a banded waist a skirt gets a plain waist line, other garments a
					' casing.
					If giGarmentType = gGarmentStyle.cSkirt Then
						AddLineBP(CbWaistPt, BSideWaist)
					Else
						DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
					End If


				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(CbWaistPt, BSideWaist)

			End Select

			Select Case udtStyle.WaistFit

				' Dart fit gives a straight side to the hip; other fits curve through a point 0.25
				' above the hip.
				Case gFitType.cWaistDart

					AddLineBP(BSideWaist, BSideHip)

				Case Else

					dpP1.X = BSideHip.X
					dpP1.Y = BSideHip.Y + 0.25
					AddArcBP(BSideWaist, dpP1, BSideHip)

			End Select


			FilledRectangleMarking(BSideHip)

			BMidHip.X = BSideHip.X
			BMidHip.Y = BSideHip.Y + 0.25


			If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

			If udtStyle.SsBoxPleat Then
				DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
			Else
				AddLineBP(BSideHip, BSideHem)
			End If


			FilledRectangleMarking(BSideHip)

			Select Case udtStyleText.TrainStyle
				Case "Cut On"
					CutOnTrainStraightBack(CbHem, BSideHem)
				Case Else
					SkirtBackHemShapes(CbHem, BSideHem)
			End Select

			If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

			If udtStyle.BKickPleat Then DrawBackKickPleat(0)

			'PIECE NAME
			dpP0.X = -(gdBodyWidth - 2)
			dpP0.Y = CbWaistPt.Y - 4
			gsPieceName = "Skirt Back"
			DrawText(dpP0, lyLBack)

			' The back piece is shifted to the front side hip X.
			dpP0.X = FSideHip.X
			dpP0.Y = 0
			SeparatePieces(lyLBack, dpP0)


		Catch ex As Exception

			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	''' <summary>
	''' Builds the front from settings and measurements alone, as a panel as wide as the gathered
	''' quarter waist with a vertical side seam.
	''' </summary>
	Friend Sub StraightGatheredSkirtFront()

		Dim PanelWidth As Double
		Dim ButtonSpacing As Double

		Try

			'*************************************************************
			'DESCRIPTION:   FRONT STRAIGHT GATHERED SKIRT
			'LAST UPDATED:  AUG. 19, 1993
			'*************************************************************

			If udtSetting.ButtonWidth < 0.75 Then ButtonSpacing = 0.25
			If udtSetting.ButtonWidth >= 0.75 Then ButtonSpacing = 0.5

			gActiveCAD.SetLayer(-1, lyLFront)
			gActiveCAD.SetColor(-1, colLFront)

			' Quarter waist with ease times the gather ratio; waist 28, ease 1 and gathers 2 give
			' 2 × 29 / 4 = 14.5.
			PanelWidth = (udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase)) / 4

			'FRONT CENTER SKIRT
			CfWaistPt.X = 0

			' A long skirt raises the waist above the finished length by RaiseWaist.
			If udtStyle.ULength = gHemlineLength.cLongSkirt Then
				CfWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
			Else
				CfWaistPt.Y = udtSetting.FinLength
			End If

			'FRONT SIDE SKIRT
			FSideWaist.X = -PanelWidth
			FSideWaist.Y = CfWaistPt.Y
			FSideHip.X = FSideWaist.X
			' Hip height is measured up from the hem baseline: FinLength less HipDepth.
			FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

			' Only center front moves: a seam raises it by CfWaistDepth, a dart lowers it; the
			' side waist keeps its height.
			Select Case udtStyle.FWaistStyle

				Case gFrontWaistStyle.cCenterFrontSeam
					CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth

				Case gFrontWaistStyle.cCenterFrontDart
					CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth

			End Select

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			SkirtFrontSeams(CfWaistPt, CfHem)

			' Both lengths are set here as the ungathered quarter waist, 29 / 4 = 7.25 in the
			' example, not the panel width.
			gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4


			Select Case udtStyle.LWaist

				Case modParameters.gWaistlineStyle.cEmpireWaist, modParameters.gWaistlineStyle.cWaistYoke, modParameters.gWaistlineStyle.cBasicWaistband, modParameters.gWaistlineStyle.cSailorWaist

					If giGarmentType = gGarmentStyle.cSkirt Then
						AddLineBP(CfWaistPt, FSideWaist)
					Else
						DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
					End If


				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(CfWaistPt, FSideWaist)

			End Select

			' Resets the side hem to the panel edge after the hemline call, keeping the side seam
			' vertical.
			FSideHem.X = -PanelWidth

			' Side buttons split the side into markings down to the hip and a line below it, plus
			' the closure.
			If udtStyle.LClosure = modParameters.gClosures.cSideButtons Then

				DrawMarkings(FSideWaist, FSideHip)
				AddLineBP(FSideHip, FSideHem)
				FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

			Else
				AddLineBP(FSideWaist, FSideHem)

			End If

			Select Case udtStyleText.TrainStyle

				Case "Cut On"
					CutOnTrainStraightFront(CfHem, FSideHem)

				Case Else
					SkirtFrontHemShapes(CfHem, FSideHem)

			End Select

			If udtSetting.SeamAll > 0 Then AddSeams(lyLFront, colLFront, True)

			'PIECE NAME
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, lyLFront)


		Catch ex As Exception

			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	''' <summary>
	''' Mirrors the gathered front, with the panel running from -gdBodyWidth toward zero.
	''' </summary>
	Friend Sub StraightGatheredSkirtBack()

		Dim PanelWidth As Double

		Try

			'*************************************************************
			'DESCRIPTION:   BACK STRAIGHT GATHERED SKIRT
			'LAST UPDATED:  AUG. 19, 1993
			'*************************************************************

			'BACK SKIRT STYLE
			gActiveCAD.SetLayer(-1, lyLBack)
			gActiveCAD.SetColor(-1, colLBack)

			PanelWidth = (udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase)) / 4

			'BACK CENTER SKIRT
			CbWaistPt.X = -gdBodyWidth

			If udtStyle.ULength = gHemlineLength.cLongSkirt Then
				CbWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
			Else
				CbWaistPt.Y = udtSetting.FinLength
			End If

			'BACK SIDE SKIRT
			BSideWaist.X = -(gdBodyWidth - PanelWidth)
			' Body width 20 and panel 14.5 put the side at -(20 - 14.5) = -5.5.
			BSideWaist.Y = CbWaistPt.Y

			BSideHip.X = BSideWaist.X
			BSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

			Select Case udtStyle.BWaistStyle

				Case gBackWaistStyle.cCenterBackSeam
					CbWaistPt.Y = CbWaistPt.Y + udtSetting.CbWaistDepth

				Case gBackWaistStyle.cCenterBackDart
					CbWaistPt.Y = CbWaistPt.Y - udtSetting.CbWaistDepth

			End Select

			CbHem.X = CbWaistPt.X
			CbHem.Y = 0

			' A kick-pleat hem drops center back below the baseline by FrontHemDepth before the
			' hemline calculation reads it.
			If udtStyle.HemShape = gHemType.cKickPleat Then
				CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth
			End If

			CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

			SkirtBackSeams(CbWaistPt, CbHem)

			' The side hem goes back under the side waist so the seam stays vertical.
			BSideHem.X = BSideWaist.X

			Select Case udtStyle.LWaist

				Case gWaistlineStyle.cEmpireWaist, gWaistlineStyle.cWaistYoke, gWaistlineStyle.cBasicWaistband, gWaistlineStyle.cSailorWaist

					If giGarmentType = gGarmentStyle.cSkirt Then
						AddLineBP(CbWaistPt, BSideWaist)
					Else
						DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
					End If

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cNaturalElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(CbWaistPt, BSideWaist)

			End Select

			If udtStyle.LClosure = gClosures.cSideButtons Then

				DrawMarkings(BSideWaist, BSideHip)
				AddLineBP(BSideHip, BSideHem)
				BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)

			Else
				AddLineBP(BSideWaist, BSideHem)

			End If

			Select Case udtStyleText.TrainStyle

				Case "Cut On"
					CutOnTrainStraightBack(CbHem, BSideHem)

				Case Else
					SkirtBackHemShapes(CbHem, BSideHem)

			End Select

			If udtSetting.SeamAll > 0 Then AddSeams(lyLBack, colLBack, True)

			dpP0.X = CbWaistPt.X + 4
			dpP0.Y = CbWaistPt.Y - 4
			gsPieceName = "Skirt Back"
			DrawText(dpP0, lyLBack)


			' A 14.5 panel moves the back to -21.75.
			dpP0.X = -(PanelWidth * 1.5)
			dpP0.Y = 0
			SeparatePieces(lyLBack, dpP0)

		Catch ex As Exception

			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	''' <summary>
	''' Draws a stepped front side: the waist-to-hip side, a drop to the inset height, a horizontal
	''' step to -FDartPosition, then straight down to the hem.
	''' </summary>
	Friend Sub InsetPleatsSkirtSideFront()

		Try

			'*************************************************************
			'DESCRIPTION:   TRAIN STATION
			'LAST UPDATED:  May, 2008
			'*************************************************************

			gActiveCAD.SetLayer(-1, lyLFront)
			gActiveCAD.SetColor(-1, colLFront)

			GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25

			dPanelHeight = udtSetting.KickPleatHeight

			' The inset height is capped at the hip height, so KickPleatHeight 14 with the hip at
			' 12 becomes 12 and the step never starts above the hip.
			If dPanelHeight > FSideHip.Y Then
				dPanelHeight = FSideHip.Y
			End If

			DartPt1.X = -udtSetting.FDartPosition

			Select Case udtStyle.LWaist

				Case gWaistlineStyle.cEmpireWaist, gWaistlineStyle.cWaistYoke, gWaistlineStyle.cBasicWaistband, gWaistlineStyle.cSailorWaist

					DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

				Case modParameters.gWaistlineStyle.cBasicElastic, modParameters.gWaistlineStyle.cSailorElastic

					AddLineBP(CfWaistPt, FSideWaist)
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

				' Lowers the natural elastic waist as in the ruched back, but only center front
				' follows, since this piece has no dart points.
				Case modParameters.gWaistlineStyle.cNaturalElastic

					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					Select Case udtStyle.WaistFit

						Case gFitType.cWaistDart

							FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth

						Case Else

							LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)

					End Select

					CfWaistPt.Y = FSideWaist.Y
					AddLineBP(CfWaistPt, FSideWaist)

			End Select

			' Seams are drawn after the waist adjustment so they start at the final center front
			' height.
			SkirtFrontSeams(CfWaistPt, CfHem)

			Select Case udtStyle.WaistFit

				Case gFitType.cWaistDart

					AddLineBP(FSideWaist, FSideHip)

				Case Else

					AddArcBP(FSideWaist, FMidHip, FSideHip)

			End Select

			dpP0.X = FSideHip.X
			dpP0.Y = dPanelHeight
			AddLineBP(FSideHip, dpP0)

			dpP0.X = FSideHip.X
			dpP0.Y = dPanelHeight
			dpP1.X = DartPt1.X
			dpP1.Y = dPanelHeight
			AddLineBP(dpP0, dpP1)
			' Records the width of the horizontal step.
			FInsetLength = LINELENGTH(dpP0, dpP1)

			dpP0.X = DartPt1.X
			dpP0.Y = dPanelHeight
			dpP1.X = DartPt1.X
			dpP1.Y = 0
			AddLineBP(dpP0, dpP1)

			' The hem starts under the step, not under the hip, and its length is kept in
			' gdHemLength.
			FSideHem.X = DartPt1.X
			FSideHem.Y = 0

			DrawHemline(FSideHem, CfHem)
			gdHemLength = LINELENGTH(FSideHem, CfHem)

			' With seams on, a straight hemline is drawn at the side hem before the allowances are
			' added.
			If udtSetting.SeamAll > 0 Then
				DrawStraightFrontHemline(FSideHem)
				AddSeams(lyLFront, colLFront, True)
			End If

			If udtMeas.SeatedFigure Then DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

			If udtMeas.SeatedFigure Then DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

			If udtStyle.FKickPleat Then DrawFrontKickPleat(0)

			'PIECE NAME
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, lyLFront)

		Catch ex As Exception

			GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub
End Module
