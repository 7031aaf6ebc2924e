' Drafts the pattern pieces for a ten-gored straight skirt, front and back, and for a ruched skirt
' front, as lines, arcs, markings and text on a CAD drawing. Each routine first reads the skirt's
' waist and hip points, places two darts along the waist and hangs every other point off those and
' a hem at Y = 0. It then draws three pieces in turn, switching layer and color before each:
' center, side and side-side. The routines share module-level points such as CfWaistPt, RDart1 and
' dpP0, and read the style and setting records. The pieces are finished by hem shaping, optional
' closures and seam allowance, then separated per layer.
Imports CADEngineCameo.NET

Partial Module modSkirtStyles

	' ***************************************************************************************
	' StraightTenGoredSkirtFront
	' ***************************************************************************************
	Friend Sub StraightTenGoredSkirtFront()
		' Any exception is passed to GeneralError with this method's name, so a failure can leave
		' some pieces already drawn.
		Try
			' DrawCASchool 2 - Sketch 2.11.9
			gActiveCAD.SetLayer(-1, lyLFront)
			gActiveCAD.SetColor(-1, colLFront)

			' Every later point comes from the waist and hip points and the waist widths passed in
			' here.
			GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			' RDart1 sits FDartPosition along the waist from center front, and RDart2 halfway
			' across the rest; e.g. FWaist 8 and FDartPosition 2 put RDart2 3 beyond RDart1, 5
			' from center front.
			Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
			Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)

			' The hem is the Y = 0 baseline, so waist and hip heights count upward from it and
			' dart tips are found by subtracting the dart length.
			CfHem.X = 0.0#
			CfHem.Y = 0.0#
			' Each dart's left and right legs start at the same waist point, so neighbouring
			' pieces share that seam end.
			LDart1.X = RDart1.X
			LDart1.Y = RDart1.Y
			DartPt1.X = RDart1.X
			DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
			LDart1.X = RDart1.X
			LDart1.Y = RDart1.Y
			LDart2.X = RDart2.X
			LDart2.Y = RDart2.Y
			DartPt2.X = RDart2.X
			' Both darts end at the same depth below the waist.
			DartPt2.Y = DartPt1.Y

			' These hem points lie under each dart column and are handed to the hem-shaping call
			' at the end.
			FCenterHem.X = RDart1.X
			FCenterHem.Y = CfHem.Y
			FPanelHem.X = DartPt2.X
			FPanelHem.Y = CfHem.Y

			' FMidHip sits 0.25 above the hip point, at the same X, as the middle point of the
			' waist-to-hip side arc.
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25

			' Styles 1, 3, 5 and 7 draw an empire edge or a casing, 2 and 6 a plain band, and 4
			' lowers the whole waist by the yoke depth.
			Select Case udtStyle.LWaist
				Case 1, 3, 5, 7
					'   Empire Band
					If giGarmentType = gtDress Then
						Select Case udtStyle.ULength
							Case 3
								EmpireTenGoredFront(CfWaistPt, RDart1, RDart2)
							Case Else
								AddLineBP(CfWaistPt, RDart1)
						End Select
					Else
						DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
					End If

					Exit Select

				Case 2, 6
					'  Front Band To Right
					AddLineBP(CfWaistPt, RDart1)
					' The full waist length is stored for the band, measured along the waist line.
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					Exit Select

				Case 4
					'   Front Band Center
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					' A WaistFit 3 side is straight, so the side waist drops straight down;
					' otherwise it moves along the hip arc by the yoke depth.
					Select Case udtStyle.WaistFit
						Case 3
							FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
						Case Else
							LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
					End Select

					' Center front and every dart top move to the lowered side height, keeping the
					' waist level; e.g. a side waist at 25 with yoke depth 3 on WaistFit 3 puts
					' them all at 22.
					CfWaistPt.Y = FSideWaist.Y

					RDart1.Y = CfWaistPt.Y
					LDart1.Y = RDart1.Y
					RDart2.Y = RDart1.Y
					LDart2.Y = RDart1.Y

					' Dart tips drop by the same yoke depth, so the dart length stays unchanged.
					DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
					DartPt2.Y = DartPt1.Y

					AddLineBP(CfWaistPt, RDart1)
					Exit Select
			End Select

			SkirtFrontSeams(CfWaistPt, CfHem)

			AddLineBP(RDart1, DartPt1)

			dpP0.X = DartPt1.X
			' The tip marker's height comes from the current center-front waist height, not from
			' DartPt1.
			dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
			FilledRectangleMarking(dpP0)

			If udtStyle.FKickPleat Then DrawFrontKickPleat(0.0#)

			' DrawCASchool 2
			dpP0.X = DartPt1.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4.0#
			' The piece name is read from gsPieceName by the text call, so it is set just before
			' each label.
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, lyLFront)

			' The center-front piece comes next on its own layer and color, then the side-side
			' piece.
			gActiveCAD.SetLayer(-1, lyLSFront)
			gActiveCAD.SetColor(-1, colLSFront)

			' For a dress the waist edge between darts is drawn unless it has an empire bodice
			' (ULength 3); for a skirt only band styles 2, 4 and 6 draw it here.
			If giGarmentType = gtDress Then
				If udtStyle.ULength <> 3 Then AddLineBP(LDart1, RDart2)
			Else
				Select Case udtStyle.LWaist
					Case 2, 4, 6
						AddLineBP(LDart1, RDart2)

						Exit Select
				End Select
			End If

			AddLineBP(LDart1, DartPt1)
			FilledRectangleMarking(DartPt1)
			AddLineBP(RDart2, DartPt2)
			FilledRectangleMarking(DartPt2)

			' DrawCASchool 2
			dpP0.X = DartPt2.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4.0#
			gsPieceName = "Center Front"
			DrawText(dpP0, lyLSFront)

			' Grainline
			dpP0.X = DartPt2.X + 1.0#
			' The grainline runs from 1 below the side waist down to Y = 1, just above the hem.
			dpP0.Y = FSideWaist.Y - 1.0#
			dpP1.X = DartPt2.X + 1.0#
			dpP1.Y = 1
			DrawGrainline(dpP0, dpP1)

			gActiveCAD.SetLayer(-1, lyLSSFront)
			gActiveCAD.SetColor(-1, colLSSFront)

			If giGarmentType = gtDress Then
				If udtStyle.ULength <> 3 Then AddLineBP(FSideWaist, LDart2)
			Else
				Select Case udtStyle.LWaist
					Case 2, 4, 6
						AddLineBP(FSideWaist, LDart2)
						Exit Select
				End Select
			End If

			AddLineBP(LDart2, DartPt2)
			FilledRectangleMarking(DartPt2)

			' The side seam is straight for WaistFit 3, drawn as markings when LClosure is 15, and
			' otherwise an arc through FMidHip.
			Select Case udtStyle.WaistFit
				Case 3
					If udtStyle.LClosure = 15 Then
						DrawMarkings(FSideWaist, FSideHip)
					Else
						AddLineBP(FSideWaist, FSideHip)
					End If
				Case Else
					AddArcBP(FSideWaist, FMidHip, FSideHip)
			End Select

			' A HemlineSweep of 3 flares the side hem 1 unit outward; e.g. a hip at X 10 gives a
			' hem at X 11.
			If udtStyle.HemlineSweep = 3 Then
				FSideHem.X = FSideHip.X + 1.0#
			Else
				FSideHem.X = FSideHip.X
			End If

			FSideHem.Y = 0.0#

			If udtStyle.SsBoxPleat Then
				DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
			Else
				If udtStyleText.LStyle = "Side Placket" Then
					DrawMarkings(FSideHip, FSideHem)
				Else
					AddLineBP(FSideHip, FSideHem)
				End If
			End If

			dpP1.X = FSideHip.X + 0.25
			dpP1.Y = FSideHip.Y
			FilledRectangleMarking(FSideHip)
			dpP0.X = FSideHip.X + 1.5
			dpP0.Y = FSideWaist.Y - 1.0#
			dpP1.X = FSideHip.X + 1.5
			dpP1.Y = 1.0#
			DrawGrainline(dpP0, dpP1)

			' DrawCASchool 2
			dpP0.X = FSideHip.X + 1.0#
			dpP0.Y = CfWaistPt.Y - 4.0#
			gsPieceName = "Skirt Side Front"
			DrawText(dpP0, lyLSSFront)

			' Hem shaping runs after all seams and darts are placed, since it takes every dart and
			' hem point.
			SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2, LDart2, DartPt1, DartPt2, FSideHip, FSideHem)

			If udtStyle.LClosure = 15 Then
				FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			End If

			' Add Seam Allowance
			If udtSetting.SeamAll > 0.0# Then
				AddSeams(lyLFront, colLFront, True)
				AddSeams(lyLSFront, colLSFront, True)
				AddSeams(lyLSSFront, colLSSFront, True)
			End If

			' Each side layer gets its own fixed X value for SeparatePieces; the main front layer
			' is not passed.
			dpP0.X = -6.0#
			dpP0.Y = 0.0#
			SeparatePieces(lyLSFront, dpP0)

			dpP0.X = -11.0#
			dpP0.Y = 0.0#
			SeparatePieces(lyLSSFront, dpP0)

			Exit Sub

		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
	End Sub


	' ***************************************************************************************
	' StraightTenGoredSkirtBack
	' ***************************************************************************************
	Friend Sub StraightTenGoredSkirtBack()
		' This routine has no Try block, so an error goes to its caller.
		gActiveCAD.SetLayer(-1, lyLBack)
		gActiveCAD.SetColor(-1, colLBack)

		GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

		CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

		' Back darts are measured from center back along the back waist, with the same halving
		' rule as the front; here the left legs are placed first and the right legs copied from
		' them.
		Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
		Locate(LDart1, BSideWaist, (BWaist - udtSetting.BDartPosition) / 2, LDart2)

		' The back center hem stays under the center-back waist X rather than at 0.
		CbHem.X = CbWaistPt.X
		CbHem.Y = 0.0#
		RDart1.X = LDart1.X
		RDart1.Y = LDart1.Y
		RDart2.X = LDart2.X
		RDart2.Y = LDart2.Y
		DartPt1.X = LDart1.X
		DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
		DartPt2.X = LDart2.X
		DartPt2.Y = DartPt1.Y

		BCenterHem.X = DartPt1.X
		BCenterHem.Y = 0.0#
		BPanelHem.X = DartPt2.X
		BPanelHem.Y = 0.0#

		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25

		' The waist styles split the same way as on the front.
		Select Case udtStyle.LWaist
			Case 1, 3, 5, 7
				'   Band
				If giGarmentType = gtDress Then
					Select Case udtStyle.ULength
						Case 3
							EmpireTenGoredBack(CbWaistPt, LDart1, LDart2)
						Case Else
							AddLineBP(CbWaistPt, LDart1)
					End Select
				Else
					DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
				End If

				Exit Select

			Case 2, 6
				'   Waist band to right
				AddLineBP(CbWaistPt, LDart1)
				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

				Exit Select

			Case 4
				' The back band length is stored before the waist is lowered.
				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

				Select Case udtStyle.WaistFit
					Case 3
						BSideWaist.Y = BSideWaist.Y - udtSetting.LYokeDepth
					Case Else
						LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, BSideWaist)
				End Select

				CbWaistPt.Y = BSideWaist.Y

				LDart1.Y = CbWaistPt.Y
				RDart1.Y = LDart1.Y
				RDart2.Y = LDart1.Y
				LDart2.Y = LDart1.Y

				DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
				DartPt2.Y = DartPt1.Y

				AddLineBP(CbWaistPt, LDart1)
				Exit Select
		End Select

		SkirtBackSeams(CbWaistPt, CbHem)

		AddLineBP(LDart1, DartPt1)
		FilledRectangleMarking(DartPt1)

		If udtStyle.BKickPleat Then DrawBackKickPleat(0.0#)

		'D DrawCASchool 2
		dpP0.X = -(gdBodyWidth - 0.5)
		dpP0.Y = CbWaistPt.Y - 4.0#
		gsPieceName = "Skirt Back"
		DrawText(dpP0, lyLBack)

		' Get the Side Back  Front
		gActiveCAD.SetLayer(-1, lyLSBack)
		gActiveCAD.SetColor(-1, colLSBack)

		If giGarmentType = gtDress Then
			If udtStyle.ULength <> 3 Then AddLineBP(LDart1, RDart2)
		Else
			Select Case udtStyle.LWaist
				Case 2, 4, 6
					AddLineBP(LDart1, RDart2)
					Exit Select
			End Select
		End If

		' The center-back piece uses RDart1 and LDart2 as its dart legs; the side-side piece then
		' uses RDart2.
		AddLineBP(RDart1, DartPt1)
		FilledRectangleMarking(DartPt1)
		AddLineBP(LDart2, DartPt2)
		FilledRectangleMarking(DartPt2)

		dpP0.X = DartPt1.X + 1.0#
		dpP0.Y = BSideWaist.Y - 1.0#
		dpP1.X = DartPt1.X + 1.0#
		dpP1.Y = 1.0#
		DrawGrainline(dpP0, dpP1)

		dpP0.X = DartPt1.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4.0#
		gsPieceName = "Center Back"
		DrawText(dpP0, lyLSBack)

		' Get the Side Side Back  Front
		gActiveCAD.SetLayer(-1, lyLSSBack)
		gActiveCAD.SetColor(-1, colLSSBack)

		If giGarmentType = gtDress Then
			If udtStyle.ULength <> 3 Then AddLineBP(BSideWaist, LDart2)
		Else
			Select Case udtStyle.LWaist
				Case 2, 4, 6
					AddLineBP(BSideWaist, LDart2)
					Exit Select
			End Select
		End If

		AddLineBP(RDart2, DartPt2)
		FilledRectangleMarking(DartPt2)

		Select Case udtStyle.WaistFit
			Case 3
				If udtStyle.LClosure = 15 Then
					DrawMarkings(BSideWaist, BSideHip)
				Else
					AddLineBP(BSideWaist, BSideHip)
				End If
			Case Else
				AddArcBP(BSideWaist, BMidHip, BSideHip)
		End Select

		If udtStyle.HemlineSweep = 3 Then
			' The back side lies toward negative X, so the sweep flare subtracts 1 instead of
			' adding it.
			BSideHem.X = BSideHip.X - 1.0#
		Else
			BSideHem.X = BSideHip.X
		End If

		BSideHem.Y = 0.0#

		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
		Else
			AddLineBP(BSideHip, BSideHem)
		End If

		FilledRectangleMarking(BSideHip)
		dpP0.X = BSideHip.X - 2.0#
		dpP0.Y = BSideWaist.Y - 1.0#
		dpP1.X = BSideHip.X - 2.0#
		dpP1.Y = 1.0#
		DrawGrainline(dpP0, dpP1)

		dpP0.X = DartPt2.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4.0#
		gsPieceName = "Skirt Side Back"
		DrawText(dpP0, lyLSSBack)

		SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, LDart1, RDart1, RDart2, LDart2, DartPt1, DartPt2, BSideHip, BSideHem)

		If udtStyle.LClosure = 15 Then
			BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
		End If

		' A seated figure gets an extra hip dart on the back layer.
		If udtMeas.SeatedFigure Then DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)

		' Add Seam Allowance
		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLBack, colLBack, True)
			AddSeams(lyLSBack, colLSBack, True)
			AddSeams(lyLSSBack, colLSSBack, True)
		End If

		' These offsets are measured from FSideHip.X, as set earlier in this call.
		dpP0.X = FSideHip.X - 15.0#
		dpP0.Y = 0.0#
		SeparatePieces(lyLSBack, dpP0)

		dpP0.X = FSideHip.X - 22.0#
		dpP0.Y = 0
		SeparatePieces(lyLBack, dpP0)

		dpP0.X = FSideHip.X - 9.0#
		dpP0.Y = 0
		SeparatePieces(lyLSSBack, dpP0)
	End Sub

	''' <summary>
	''' Draws the ruched skirt front in exactly the same steps as the straight ten-gored front,
	''' except that the last shaping call makes ruched hems instead of princess-panel hems.
	''' </summary>
	Friend Sub RuchedSkirtFront()
		Try
			' DrawCASchool 2 - Sketch 2.11.9
			gActiveCAD.SetLayer(-1, lyLFront)
			gActiveCAD.SetColor(-1, colLFront)

			GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
			Locate(RDart1, FSideWaist, (FWaist - udtSetting.FDartPosition) / 2, RDart2)

			CfHem.X = 0.0#
			CfHem.Y = 0.0#
			LDart1.X = RDart1.X
			LDart1.Y = RDart1.Y
			DartPt1.X = RDart1.X
			DartPt1.Y = RDart1.Y - udtSetting.LFDartLength
			LDart1.X = RDart1.X
			LDart1.Y = RDart1.Y
			LDart2.X = RDart2.X
			LDart2.Y = RDart2.Y
			DartPt2.X = RDart2.X
			DartPt2.Y = DartPt1.Y

			FCenterHem.X = RDart1.X
			FCenterHem.Y = CfHem.Y
			FPanelHem.X = DartPt2.X
			FPanelHem.Y = CfHem.Y

			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25

			Select Case udtStyle.LWaist
				Case 1, 3, 5, 7
					'   Empire Band
					If giGarmentType = gtDress Then
						Select Case udtStyle.ULength
							Case 3
								EmpireTenGoredFront(CfWaistPt, RDart1, RDart2)
							Case Else
								AddLineBP(CfWaistPt, RDart1)
						End Select
					Else
						DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
					End If

					Exit Select

				Case 2, 6
					'  Front Band To Right
					AddLineBP(CfWaistPt, RDart1)
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					Exit Select

				Case 4
					'   Front Band Center
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					Select Case udtStyle.WaistFit
						Case 3
							FSideWaist.Y = FSideWaist.Y - udtSetting.LYokeDepth
						Case Else
							LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, FSideWaist)
					End Select

					CfWaistPt.Y = FSideWaist.Y

					RDart1.Y = CfWaistPt.Y
					LDart1.Y = RDart1.Y
					RDart2.Y = RDart1.Y
					LDart2.Y = RDart1.Y

					DartPt1.Y = DartPt1.Y - udtSetting.LYokeDepth
					DartPt2.Y = DartPt1.Y

					AddLineBP(CfWaistPt, RDart1)
					Exit Select
			End Select

			SkirtFrontSeams(CfWaistPt, CfHem)

			AddLineBP(RDart1, DartPt1)

			dpP0.X = DartPt1.X
			dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
			FilledRectangleMarking(dpP0)

			If udtStyle.FKickPleat Then DrawFrontKickPleat(0.0#)

			' DrawCASchool 2
			dpP0.X = DartPt1.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4.0#
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, lyLFront)

			gActiveCAD.SetLayer(-1, lyLSFront)
			gActiveCAD.SetColor(-1, colLSFront)

			If giGarmentType = gtDress Then
				If udtStyle.ULength <> 3 Then AddLineBP(LDart1, RDart2)
			Else
				Select Case udtStyle.LWaist
					Case 2, 4, 6
						AddLineBP(LDart1, RDart2)

						Exit Select
				End Select
			End If

			AddLineBP(LDart1, DartPt1)
			FilledRectangleMarking(DartPt1)
			AddLineBP(RDart2, DartPt2)
			FilledRectangleMarking(DartPt2)

			' DrawCASchool 2
			dpP0.X = DartPt2.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4.0#
			gsPieceName = "Center Front"
			DrawText(dpP0, lyLSFront)

			' Grainline
			dpP0.X = DartPt2.X + 1.0#
			dpP0.Y = FSideWaist.Y - 1.0#
			dpP1.X = DartPt2.X + 1.0#
			dpP1.Y = 1
			DrawGrainline(dpP0, dpP1)

			gActiveCAD.SetLayer(-1, lyLSSFront)
			gActiveCAD.SetColor(-1, colLSSFront)

			If giGarmentType = gtDress Then
				If udtStyle.ULength <> 3 Then AddLineBP(FSideWaist, LDart2)
			Else
				Select Case udtStyle.LWaist
					Case 2, 4, 6
						AddLineBP(FSideWaist, LDart2)
						Exit Select
				End Select
			End If

			AddLineBP(LDart2, DartPt2)
			FilledRectangleMarking(DartPt2)

			Select Case udtStyle.WaistFit
				Case 3
					If udtStyle.LClosure = 15 Then
						DrawMarkings(FSideWaist, FSideHip)
					Else
						AddLineBP(FSideWaist, FSideHip)
					End If
				Case Else
					AddArcBP(FSideWaist, FMidHip, FSideHip)
			End Select

			If udtStyle.HemlineSweep = 3 Then
				FSideHem.X = FSideHip.X + 1.0#
			Else
				FSideHem.X = FSideHip.X
			End If

			FSideHem.Y = 0.0#

			If udtStyle.SsBoxPleat Then
				DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
			Else
				If udtStyleText.LStyle = "Side Placket" Then
					DrawMarkings(FSideHip, FSideHem)
				Else
					AddLineBP(FSideHip, FSideHem)
				End If
			End If

			dpP1.X = FSideHip.X + 0.25
			dpP1.Y = FSideHip.Y
			FilledRectangleMarking(FSideHip)
			dpP0.X = FSideHip.X + 1.5
			dpP0.Y = FSideWaist.Y - 1.0#
			dpP1.X = FSideHip.X + 1.5
			dpP1.Y = 1.0#
			DrawGrainline(dpP0, dpP1)

			' DrawCASchool 2
			dpP0.X = FSideHip.X + 1.0#
			dpP0.Y = CfWaistPt.Y - 4.0#
			gsPieceName = "Skirt Side Front"
			DrawText(dpP0, lyLSSFront)

			' Only this hem-shaping call differs from the straight front, and it takes the same
			' points in the same order.
			SkirtFrontRuchedHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2, LDart2, DartPt1, DartPt2, FSideHip, FSideHem)

			If udtStyle.LClosure = 15 Then
				FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			End If

			' Add Seam Allowance
			If udtSetting.SeamAll > 0.0# Then
				AddSeams(lyLFront, colLFront, True)
				AddSeams(lyLSFront, colLSFront, True)
				AddSeams(lyLSSFront, colLSSFront, True)
			End If

			dpP0.X = -6.0#
			dpP0.Y = 0.0#
			SeparatePieces(lyLSFront, dpP0)

			dpP0.X = -11.0#
			dpP0.Y = 0.0#
			SeparatePieces(lyLSSFront, dpP0)

			Exit Sub

		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
	End Sub
End Module
