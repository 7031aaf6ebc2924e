' Draws facing, sleeve and cuff pattern pieces on the shared CAD control, choosing one drawing
' routine from style codes in udtStyle, style names in udtStyleText and giGarmentType. DrawFacing
' and DrawSleeve zero the body-side globals, hide and clear gActiveCAD, dispatch, then make the
' control visible again only when InterfaceStyle is 1 or release mode is off. DrawSleeve then adds
' an optional gusset and sloper and hands off to DrawSleeveCuff. DrawSleeveCuff neither clears nor
' resets, so its cuff and placket pieces land on the drawing already there.
Partial Module modPatterns

	Friend Sub DrawFacing()

		' Excluded collar styles, and the Ballerina and Infinity names, return before the control
		' is hidden or cleared, so the previous drawing stays shown.
		Select Case udtStyle.CollarStyle
			Case 7, 9, 11, 23, 24, 26, 27, 28, 29, 38
				Exit Sub
			Case Else
				Select Case udtStyleText.UStyle
					Case "Ballerina", "Infinity"
						Exit Sub
				End Select
		End Select

		' Both body-side selectors start at 0 before any facing routine runs, so no value is left
		' over from an earlier draw.
		giFBodySide = 0
		giBBodySide = 0

		' The control stays hidden from here until the check at the end; a style that matches no
		' case leaves an empty canvas.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		Select Case giGarmentType
			Case gtTop
				Select Case udtStyleText.UStyle
					Case "Classic", "Tee Shirt", "Sleeveless", "Raglan", "Peplum", "Dolman", "Kimono", "Puzzle", "Ribbing Inset", "Warm Up"
						' PanelStyle 1 draws the cross-panel facing, and any other positive value
						' defers to InsetPanel (1 ruched, 2 neckline, anything else nothing).
						' PanelStyle 0 or less draws plain neckline facings. The same logic
						' repeats for dresses and jumpsuits.
						If udtStyle.PanelStyle > 0 Then
							Select Case udtStyle.PanelStyle
								Case 1
									SheathCrossPanelFrontFacing()
								Case Else
									Select Case udtStyle.InsetPanel
										Case 1
											SheathRuchedInsetFrontFacing()
										Case 2
											' UClosure 5 suppresses neckline facings throughout
											' this file.
											If udtStyle.UClosure <> 5 Then
												SheathNecklineFacings()
											End If
									End Select
							End Select
						Else
							If udtStyle.UClosure <> 5 Then
								SheathNecklineFacings()
							End If
						End If
					Case "Mock Wrap"
						SheathMockWrapFrontFacing()
					Case "Ballet"
						SheathOffShoulderFacingFront()
					Case "One Shoulder"
						SheathOneShoulderFacingFront()
					Case "Sundress"
						' VB's And evaluates both sides; a facing is drawn only when the closure
						' is not 5 and there is no front yoke.
						If udtStyle.UClosure <> 5 And udtStyle.FYoke = False Then
							SundressSheathFacingFront()
						End If
					Case "Wrap Dress"
						SheathWrapDressFacingFront()
					Case "Halter"
						If udtStyle.UClosure <> 5 Then
							HalterSheathFacingFront()
						End If
					Case "Strapped"
						StrappedSheathFacingFront()
					Case "Criss Cross"
						Select Case udtStyle.FDarts
							Case 0
								SheathCrissCrossNoDartsFacingFront()
							Case Else
								SheathCrissCrossFacingFront()
						End Select
						' Criss Cross also draws back neckline facings after the front one,
						' whichever dart variant was used.
						BackNecklineFacings()
				End Select
			' Unlike tops, any dress style not named here falls to Case Else. For example, a dress
			' with PanelStyle 0 and UClosure 3 gets SheathNecklineFacings.
			Case gtDress
				Select Case udtStyleText.UStyle
					Case "Ballet"
						SheathOffShoulderFacingFront()
					Case "Sundress"
						If udtStyle.UClosure <> 5 And udtStyle.FYoke = False Then
							SundressSheathFacingFront()
						End If
					Case "Halter"
						If udtStyle.UClosure <> 5 Then
							HalterSheathFacingFront()
						End If
					Case "Strapped"
						StrappedSheathFacingFront()
					Case "Wrap Dress"
						SheathWrapDressFacingFront()
					Case "Twist"

					Case "Criss Cross"
						Select Case udtStyle.FDarts
							Case 0
								SheathCrissCrossNoDartsFacingFront()
							Case Else
								SheathCrissCrossFacingFront()
						End Select
						BackNecklineFacings()
					Case "One Shoulder"
						SheathOneShoulderFacingFront()
					Case Else
						If udtStyle.PanelStyle > 0 Then
							Select Case udtStyle.PanelStyle
								Case 1
									SheathCrossPanelFrontFacing()
								Case Else
									Select Case udtStyle.InsetPanel
										Case 1
											SheathRuchedInsetFrontFacing()
										Case 2
											If udtStyle.UClosure <> 5 Then
												SheathNecklineFacings()
											End If
									End Select
							End Select
						Else
							If udtStyle.UClosure <> 5 Then
								SheathNecklineFacings()
							End If
						End If
				End Select
			Case gtJumpsuit
				Select Case udtStyleText.UStyle
					Case "Classic", "Tee Shirt", "Sleeveless", "Raglan", "Dolman", "Kimono"
						If udtStyle.PanelStyle > 0 Then
							Select Case udtStyle.PanelStyle
								Case 1
									SheathCrossPanelFrontFacing()
								Case Else
									Select Case udtStyle.InsetPanel
										Case 1
											SheathRuchedInsetFrontFacing()
										Case 2
											If udtStyle.UClosure <> 5 Then
												SheathNecklineFacings()
											End If
									End Select
							End Select
						Else
							If udtStyle.UClosure <> 5 Then
								SheathNecklineFacings()
							End If
						End If
					Case "Sundress"
						If udtStyle.UClosure <> 5 And udtStyle.FYoke = False Then
							SundressSheathFacingFront()
						End If
					Case "Halter"
						If udtStyle.UClosure <> 5 Then
							HalterSheathFacingFront()
						End If
					Case "Ballet"
						' For jumpsuits, Ballet is also gated on UClosure, which tops and dresses
						' do not do.
						If udtStyle.UClosure <> 5 Then
							SheathOffShoulderFacingFront()
						End If
					Case "Strapped"
						StrappedSheathFacingFront()
				End Select
		End Select

		' With InterfaceStyle other than 1 in release mode, the control stays hidden after
		' drawing.
		If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

	End Sub

	''' <summary>
	''' Chooses one sleeve routine from SleeveStyle; unlisted codes draw nothing. Gusset, sloper and
	''' cuff follow in that order.
	''' </summary>
	Friend Sub DrawSleeve()

		giFBodySide = 0
		giBBodySide = 0

		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		Select Case udtStyle.SleeveStyle
			Case 0
				' FDarts 11 forces the bound armhole facing whatever the style name; otherwise
				' only three names draw anything.
				If udtStyle.FDarts = 11 Then
					BoundArmholeFacing()
				Else
					Select Case udtStyleText.UStyle
						Case "Shoulder Drape"
							DrawBlouse()
						Case "Tank"
							BoundArmholeFacing()
						Case "Strapped"
							StrappedSheathFacingFront()
					End Select
				End If
			Case 43
				BoundArmholeFacing()
			Case 44
				CenterPlacketSleeve()
			Case 2
				Select Case udtStyleText.UStyle
					Case "Shoulder Cut Out"
						OffShoulderSleeve()
					Case Else
						FittedSleeve()
				End Select
			Case 48
				PuffedCapSleeve()
			Case 39
				RuchedSleeve()
			Case 4
				PetalSleeve()
			Case 5
				BellSleeve()
			Case 26
				BishopSleeve()
			Case 6
				SplitSleeve()
			Case 3
				DartedCapSleeve()
			Case 7
				CapSleeve()
			' These codes call the whole body routine for the garment type instead of a separate
			' sleeve routine.
			Case 27, 38
				Select Case giGarmentType
					Case gtTop
						DrawBlouse()
					Case gtDress
						DrawDressBodice()
					Case gtSheath
						'draw suit jacket
					Case gtJumpsuit
						DrawJumpsuit()
				End Select
			Case 31
				ShortCapSleeve()
			Case 9
				DartedSplitSleeve()
			Case 28
				HalfCircleSleeve()
			Case 29
				FlangeSleeve()
			Case 30
				FitFlareSleeve()
			Case 32
				TwoPcCurvedSeamSleeve()
			Case 33
				ThreePcCurvedSleeve()
			Case 34
				FlaredGoredSleeve()
			Case 8
				PuffSleeve()
			Case 10
				CowlSleeve()
			Case 11
				PleatedSleeve()
			Case 12, 13
				OffsetCircleSleeve()
			Case 14, 35
				JulietSleeve()
			Case 15
				ShirredSleeve()
			Case 47
				ShapedTwoPieceSleeve()
			Case 18
				LegOMuttonSleeve()
			Case 41
				OffShoulderSleeve()
			Case 20
				OversizedSleeve()
			Case 19
				LanternSleeve()
			Case 21
				' Warm Up draws the blouse. Otherwise RaglanStyle 1 to 3 picks the raglan variant,
				' and other values draw nothing.
				Select Case udtStyleText.UStyle
					Case "Warm Up"
						DrawBlouse()
					Case Else
						Select Case udtStyle.RaglanStyle
							Case 1
								RaglanOnePieceSleeve()
							Case 2
								RaglanTwoPieceSleeve()
							Case 3
								RaglanNoDartSleeve()
						End Select
				End Select
			Case 22
				Select Case giGarmentType
					Case gtTop
						DrawBlouse()
					Case gtJumpsuit
						DrawJumpsuit()
					Case gtDress
						DrawDressBodice()
				End Select
			Case 23
				Select Case giGarmentType
					Case gtDress
						DrawDressBodice()
					Case gtJumpsuit
						DrawJumpsuit()
					Case gtTop
						DrawBlouse()
				End Select
			Case 24
				Select Case giGarmentType
					Case gtDress
						DrawDressBodice()
					Case gtJumpsuit
						DrawJumpsuit()
					Case gtTop
						DrawBlouse()
				End Select
			Case 25
				RuffleSleeve()
			Case 37
				ShortFlangeSleeve()
			Case 36
				SlitSleeve()
			Case 1
				Select Case udtStyleText.UStyle
					Case "Strapped"

					Case "Tank"
						BoundArmholeFacing()
					Case "Ballet"

					Case Else
						' FDarts 0 differs from other dart counts only in using the no-dart
						' armhole facing. Necklines 20, 24 and 25 always get the bound armhole.
						' For example, FDarts 2, FNeckline 3 and gbComboFacing False give
						' SheathArmholeFacingFront.
						Select Case udtStyle.FDarts
							Case 0
								Select Case udtStyle.FNeckline
									Case 20, 24, 25
										BoundArmholeFacing()
									Case Else
										' In combo-facing mode the neckline routine draws the
										' facing, so UClosure 5 leaves nothing drawn.
										If gbComboFacing Then
											If udtStyle.UClosure <> 5 Then
												SheathNecklineFacings()
											End If
										Else
											SheathNoDartArmholeFacingFront()
										End If
								End Select
							Case 11
								BoundArmholeFacing()
							Case Else
								Select Case udtStyle.FNeckline
									Case 20, 24, 25
										BoundArmholeFacing()
									Case Else
										If gbComboFacing Then
											If udtStyle.UClosure <> 5 Then
												SheathNecklineFacings()
											End If
										Else
											SheathArmholeFacingFront()
										End If
								End Select
						End Select
				End Select
		End Select

		' The gusset is drawn on top of the sleeve already on the canvas, not on a cleared one.
		If udtStyle.SleeveGusset Then
			SleeveGusset()
		End If

		If udtGlobal.ShowSloper Then
			' Codes 0 and 1 never get a sloper. Codes that draw a body routine (22, 23, 24, 27,
			' 38, and 21 for Warm Up) skip it too.
			If udtStyle.SleeveStyle > 1 Then
				Select Case udtStyle.SleeveStyle
					Case 22, 23, 27, 38
						'no sloper
					Case 21
						If udtStyleText.UStyle <> "Warm Up" Then
							SleeveSloper()
						End If
					Case 24
						'no sloper
					Case Else
						SleeveSloper()
				End Select
			End If
		End If

		' Visibility is restored before the cuff. DrawSleeveCuff hides the control again and
		' reapplies the same condition.
		If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

		If udtStyle.SleeveCuff > 0 Then
			DrawSleeveCuff()
		End If

	End Sub
	''' <summary>
	''' There is no ClearDrawing or body-side reset here, so cuff and placket pieces are added to
	''' whatever the control already holds.
	''' </summary>
	Friend Sub DrawSleeveCuff()

		gActiveCAD.Visible = False

		Select Case udtStyle.SleeveCuff
			Case 23
				' SleeveStyle 100 suppresses the faced zipper facing. The sleeve length is passed
				' with a second argument of 0.
				If udtStyle.SleeveStyle <> 100 Then
					DrawSleeveFacedZipperFacing(udtSetting.SleeveLength, 0)
				End If
			Case 21
				SleeveHemBinding()
			Case 20
				DrawSleeveHemFacing(udtSetting.SleeveLength, 0)
			Case 22
				FoldBackCuff()
			Case 1
				BarrelCuff()
			Case 2
				' The French cuff draws its own facing placket, so the check below skips
				' SleevePlacket for cuff 2 rather than drawing a second placket.
				FrenchCuff()
				FacingPlacket()
			Case 3
				KnitCuff()
			Case 4
				WesternCuff()
			Case 5
				FlounceCuff()
			Case 6
				OffsetFlounceCuff()
			Case 7
				'welted cuff
			Case 8
				RibbingCuff()
			Case 9
				WingCuff()
			Case 10
				HandkerchiefCuff()
			Case 11
				StandOutCuff()
			Case 12
				AngledCuff()
			Case 13
				TabbedCuff()
			Case 14
				MockFrenchCuff()
			Case 15
				PetalCuff()
			Case 16
				RuffleCuff()
			Case 17
				TieCuff()
			Case 18
				PleatedCuff()
			Case 19
				ShirtCuff()
		End Select

		If udtStyle.SleeveCuff <> 2 Then
			' For every other cuff code, SleevePlacket 1 to 3 adds a placket, and any other value
			' adds none.
			Select Case udtStyle.SleevePlacket
				Case 1
					TailoredPlacket()
				Case 2
					BiasPlacket()
				Case 3
					FacingPlacket()
			End Select
		End If

		If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = True

	End Sub

End Module
