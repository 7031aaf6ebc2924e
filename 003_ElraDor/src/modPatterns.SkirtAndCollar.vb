' Builds a pattern drawing for either a skirt or a collar on the shared gActiveCAD canvas. It
' reads the current style choices in udtStyle and udtStyleText and calls the matching
' piece-drawing procedures. Each entry routine first zeroes giFBodySide and giBBodySide, then
' hides and clears the canvas, and only then draws, so pieces from an earlier drawing never mix
' in. DrawSkirt works in a fixed order: body pieces, waistband, hem treatment, gusset, train and
' then the optional sloper. A style value that no Case matches skips that step and leaves that
' part undrawn.
Partial Module modPatterns
	
	Friend Sub DrawSkirt()

		' Both side indices are reset before any piece is drawn, so the called procedures start
		' from side 0 whatever an earlier drawing left.
		giFBodySide = 0 'Front body
		giBBodySide = 0 'Back Body

		' The canvas stays hidden while pieces are added and is shown again only by the check at
		' the end of the routine.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		' Body pieces are chosen first by style name. A name that matches no Case draws no body
		' pieces, but the waistband and hem steps below still run.
		Select Case udtStyleText.LStyle
			Case "Classic", "Wrap"

				' HemlineSweep 2 picks the flared pieces, and any other value, including 0, falls
				' to the straight pair.
				Select Case udtStyle.HemlineSweep
					Case 2 'Flared
						Call FlaredSkirtFront()
						Call FlaredSkirtBack()
					Case Else
						Call StraightSkirtFront()
						Call StraightSkirtBack()
				End Select

			' Only a front piece is drawn for Pegged. Puzzle, Flounced, Asymmetrical, Eight Panel
			' and Sarong below likewise draw only a front.
			Case "Pegged"
				Call PeggedSkirtFront()

			Case "Gathered"
				Call StraightGatheredSkirtFront()
				Call StraightGatheredSkirtBack()

			' Gored needs both a matching sweep and a NumGores of 1 or 2. For example, sweep 2
			' with NumGores 3 draws no gores at all.
			Case "Gored"
				Select Case udtStyle.HemlineSweep
					Case 1, 3 'Straight, Slim
						Select Case udtStyle.NumGores
							Case 1
								Call StraightGoredSkirtFront()
								Call StraightGoredSkirtBack()
							Case 2
								Call StraightTenGoredSkirtFront()
								Call StraightTenGoredSkirtBack()
						End Select
					Case 2 'Flared
						Select Case udtStyle.NumGores
							Case 1
								Call FlaredGoredSkirtFront()
								Call FlaredGoredSkirtBack()
							Case 2
								Call FlaredTenGoredSkirtFront()
								Call FlaredTenGoredSkirtBack()
						End Select
				End Select

			Case "Circle"
				Call CircleSkirt()

			Case "Yoked"
				' The yoke front is drawn first for every yoke type, and the drop piece is then
				' chosen by LYoke. A Straight yoke with flared sweep 2 leaves only the yoke.
				Call SkirtYokeFront()
				Select Case udtStyleText.LYoke
					Case "Straight"
						Select Case udtStyle.HemlineSweep
							Case 1, 3
								Call DropSkirtStraightFront()
						End Select

					Case "Gathered"
						Call DropSkirtGatheredFront()

					Case "Gored"
						Select Case udtStyle.HemlineSweep
							Case 1, 3
								Call DropSkirtGoredFront()
							Case 2
								Call DropSkirtFlaredGoredFront()
						End Select

					Case "Handkerchief"
						Call HandkerchiefSkirt()

					Case "Draped"
						Call DropDrapedSkirt()

					Case "Circle"
						Call CircleSkirt()

				End Select

			Case "Side Panel"
				Call SidePanelSkirtFront()
				Call SidePanelSkirtBack()

			Case "Puzzle"
				Call PuzzleSkirtFront()

			Case "Tiered"
				Call SkirtYokeFront()
				Call DropSkirtTieredFront()

			Case "Chevron"
				Call ChevronSkirtYokeFront()
				Call ChevronSkirtFront()

			Case "Flounced"
				Call FlouncedSkirtFront()

			Case "Inset Hem"
				' InsetPleats 1 draws side pieces and 2 draws centre pieces. Other values draw no
				' body pieces.
				Select Case udtStyle.InsetPleats
					Case 1
						Call InsetPleatsSkirtSideFront()
						Call InsetPleatsSkirtSideBack()

					Case 2
						Call InsetPleatsSkirtFront()
						Call InsetPleatsSkirtBack()
				End Select

			' Handkerchief is reached both here and as a Yoked yoke type, and both paths call the
			' same procedure.
			Case "Handkerchief"
				Call HandkerchiefSkirt()

			Case "Asymmetrical"
				Call AsymmetricalSkirtFront()

			Case "Eight Panel"
				Call PanelSkirtFront()

			Case "Ruched"
				Call RuchedSkirtFront()
				Call RuchedSkirtBack()

			Case "Sarong"
				Call SarongSkirtFront()

			Case "Shirred"
				Call ShirredSkirt()
				
			Case "Slash Waist"
				Call SlashWaistSkirt()

			Case "Cabana"
				Call CabanaSkirtFront()
				Call StraightSkirtBack()

			Case "Contoured"
				Call ContouredSkirtFront()
				Call ContouredSkirtBack()

			Case "Stretch Yoke"

				Select Case udtStyle.HemlineSweep
					Case 2 'Flared
						Call StretchYokeFlaredSkirtFront()
						Call StretchYokeFlaredSkirtBack()
					Case Else
						Call StretchYokeSkirtFront()
						Call StretchYokeSkirtBack()
				End Select

			Case "Scarf Hem"
				Call ScarfHemSkirtFront()
				Call ScarfHemSkirtBack()

		End Select

		'---waistband---
		Select Case udtStyleText.LStyle
			' Sarong gets no waistband. The empty Case keeps it from reaching Case Else.
			Case "Sarong"
			Case "Stretch Yoke"
				Call StretchYokeWaistband()
			Case Else
				' The style is tested again to give Circle, Handkerchief and Slash Waist a wider
				' LWaist range, where waist 1, 2 or 3 gets the pant waistband. Other styles need
				' exactly 2 for the pant waistband, but they also allow the facing (7) and the
				' detached casing (5).
				Select Case udtStyleText.LStyle
					Case "Circle", "Handkerchief", "Slash Waist"
						Select Case udtStyle.LWaist
							Case 1, 2, 3
								Call PantWaistband()
							Case 6
								Call RibbingWaistband()
						End Select
					Case Else
						Select Case udtStyle.LWaist
							Case 2
								Call PantWaistband()
							Case 6
								Call RibbingWaistband()
							Case 7
								Call DrawSkirtFrontFacing()
							Case 5
								Call DrawDetachedFrontCasing()
						End Select
				End Select
		End Select

		' The numeric HemlineTreatment gates this step, while the dispatch below uses its text
		' form, so a piece is drawn only when the two agree.
		If udtStyle.HemlineTreatment > 0 Then
			' The ruffle length is set from the sum of the front and back hemline values before
			' any treatment procedure runs. For example, 30 and 32 give 62.
			gdRuffleLength = gdFHemline + gdBHemline

			Select Case udtStyleText.HemlineTreatment

				Case "Ruffle"
					Call StraightRuffles(udtSetting.RuffleWidth)

				Case "Flounce"
					Call CircularRuffles(udtSetting.RuffleWidth)

				Case "Graduated"
					Call OffsetFlounceHemline()

				Case "Scallops"
					Call ScallopedTemplate()

				Case "Points"
					Call PointedTemplate()

				Case "Godets"
					' GodetStyle 1, 2 or 3 picks the godet shape. The same value is read again for
					' the train below.
					Select Case udtStyle.GodetStyle
						Case 1
							Call TriangleGodet()
						Case 2
							Call SemiCircleGodet()
						Case 3
							Call CircularGodet()
					End Select

				Case "Handkerchief"
					Call HandkerchiefFlounce(udtSetting.RuffleWidth)

				Case "Ribbing"
					Call RibbingHem()

				Case "Band"
					Call HemBand()

			End Select
		End If

		' LClosure 16 adds a side gusset whatever the skirt style.
		Select Case udtStyle.LClosure
			Case 16 'Gusset
				DrawSideGusset()
		End Select

		' A Godet train reuses GodetStyle, so a godet hem and a godet train share one shape
		' choice.
		Select Case udtStyleText.TrainStyle
			Case "Detachable"
				Call DrawTrain()
			Case "Godet"
				Select Case udtStyle.GodetStyle
					Case 1
						Call DrawTrainTriangleGodet()
					Case 2
						Call DrawTrainSemiCircleGodet()
					Case 3
						Call DrawTrainCircularGodet()

				End Select
		End Select

		' Circle and Handkerchief never draw the sloper overlay. Other styles draw it when
		' ShowSloper is set.
		Select Case udtStyleText.LStyle
			Case "Circle", "Handkerchief"
			Case Else
				If udtGlobal.ShowSloper Then
					Call SkirtSloperFront()
				End If
		End Select

		' The canvas is made visible only for InterfaceStyle 1 or outside release mode. Otherwise
		' it stays hidden after drawing.
		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True

	End Sub

	Friend Sub DrawCollar()

		giFBodySide = 0 'Front Body
		giBBodySide = 0 'Back Body

		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		' The back neckline decides the branch. The listed back necklines use open-back versions
		' of the band, cut-on band, mandarin, Nehru and tie collars, and every other collar style
		' with them gets a facing.
		Select Case udtStyle.BNeckline
			Case 2, 3, 5, 6, 18, 22, 29, 34, 35, 36, 38, 39, 40, 44, 45 'Round, Square, V, Off, Surplice, Sweetheart, Cowl Back, Straight Notched, Straight Star, Straight Clover
				Select Case udtStyle.CollarStyle
					'Back Neck Facing Necklines
					Case 5 'Band
						Call BandCollarOpenBack()
					Case 48 'Cut-on band
						Call CutOnBandCollarOpenBack()
					Case 4 'Mandarin
						Call MandarinCollarOpenBack()
					Case 6 '---Nehru
						Call NehruCollarOpenBack()
					Case 63 '---Tie
						Call TieCollarOpenBack()
					Case 15 'Off Shoulder
						Call OffShoulderCollar()
					Case Else
						Call DrawFacing()
				End Select

			' For all other back necklines the collar is picked by CollarStyle alone. A value with
			' no Case here draws nothing.
			Case Else
				Select Case udtStyle.CollarStyle
					Case 1  '---Convertible Collar
						Call ConvertibleCollar()
						' CollarBand adds a separate stand under the shirt-type collars (1, 2, 50,
						' 41 and 11).
						If udtStyle.CollarBand Then Call CollarStand()

					Case 2  '---Shirt Collar
						Call ShirtCollar()
						If udtStyle.CollarBand Then Call CollarStand()

					Case 50  '---Dress Shirt Collar
						Call DressShirtCollar()
						If udtStyle.CollarBand Then Call CollarStand()

					Case 41  '---Wing Tip Collar
						Call WingCollar()
						If udtStyle.CollarBand Then Call CollarStand()

					Case 40  '---Pleated Collar
						Call PleatedCollar()

					Case 42  '---Bow Tie Collar
						Call TieCollar()

					Case 43  '---Square Collar
						Call SquareCollar()

					Case 3  '---Cross-Over Collar
						Call CrossOverCollar()

					Case 4  '---Mandarin
						Call MandarinCollar()

					Case 5  '---Band Collar
						' With UClosure 0 a band collar uses its no-closure version. Any other
						' closure value reuses the collar stand piece.
						If udtStyle.UClosure = 0 Then
							Call BandCollarForNoClosure()
						Else
							Call CollarStand()
						End If

					Case 6  '---Nehru
						Call NehruCollar()

					Case 7  '---Vee Ribbing

						Call VeeRibbingCollar()

					Case 8  '---Knit Band Collar
						Call KnitBand()

					Case 9  '---Turtle Neck
						Call TurtleNeckCollar()
					Case 39 '---Mock Turtle Neck
						Call MockTurtleNeckCollar()
					Case 37 '---Sports Collar
						Call SportCollar()
					' A tab collar draws the tab and then a full shirt collar. Style 38, by
					' contrast, pairs the tab with binding.
					Case 11  '---Tab Collar
						Call TabCollar()
						Call ShirtCollar()
						If udtStyle.CollarBand Then Call CollarStand()
					Case 38 '---Tab Binding Collar
						Call TabCollar()
						Call BindingCollar()

					Case 12   '---Ruffle Collar
						Call RuffleCollar()

					Case 13   '---Flat Collar
						Call FlatCollar()

					Case 14   '---Peter Pan
						Call PeterPanCollar()

					Case 15  '---Off Shoulder
						Call OffShoulderCollar()

					Case 16  ' Fitted Hood
						Call FittedHood()

					Case 17  ' Draped Hood
						Call DrapedHood()

					Case 10 '---Sport Hood
						Call SportHood()

					Case 18  '---V-Neck
						Call VNeckCollar()

					Case 19   '--Sailor Collar
						Call SailorCollar()

					Case 20   '--Sailor Inset Collar
						Call SailorInsetCollar()

					Case 21   '---Italian Collar
						Call ItalianCollar()

					Case 22   '---Flounce Collar
						Call FlounceCollar()

					Case 23   '---Binding Pieced Collar
						Call BindingCollar()

					Case 24   '---Cowl Collar
						Call CowlCollar()

					Case 25   '---Draped Collar
						Call SquareNeckCollar()

					Case 30   '---Darted Collar
						Call DartedCollar()

					Case 32   '---Wrapped Collar
						Call WrappedTieCollar()

					Case 33   '---Triangle Drape Collar
						Call TriangleDrapeCollar()

					Case 31   '---Inset Cowl Collar
						Call InsetCowlCollar()

					Case 34   '---Mock Flat Collar
						Call MockFlatCollar()

					Case 29   '---Ribbing
						Call RibbingCollar()

					Case 35 '---Gathered Collar
						Call GatheredCollar()

					Case 36   '---Stand/Fall Collar
						Call StandFallCollar()
					Case 48 '---Cut-on band
						Call CutOnBandCollar()

					Case 44 '---Notched-V Collar
						Call VeeNotchedCollar()

					Case 45 '---Star-V Collar
						Call VeeStarCollar()

					Case 46 '---Wing-V Collar
						Call VeeWingCollar()

					Case 47 '---Clover-V Collar
						Call VeeCloverCollar()

					Case 27 '---Shawl
						' A Halter upper style always gets the halter facing, whatever ShawlType
						' is. Otherwise ShawlType 1 to 4 picks the facing, and other values draw
						' nothing.
						Select Case udtStyleText.UStyle

							Case "Halter"
								Call HalterSheathFacingFront()

							Case Else
								Select Case udtStyle.ShawlType
									Case 1
										Call ShawlFacing()

									Case 2
										Call WingShawlFacing()

									Case 3
										Call NotchedShawlFacing()

									Case 4
										Call ScallopedShawlFacing()
								End Select
						End Select

					Case 0 '---facing neckline

						' With no collar, the front neckline picks the facing. Front necklines 8,
						' 20 and 33 share the back neckline facings.
						Select Case udtStyle.FNeckline
							Case 14
								Call BandNeckFacing()
							Case 8
								Call BackNecklineFacings()
							Case 20, 33
								Call BackNecklineFacings()
							Case Else
								' Front necklines 11 and 12 get no facing at all.
								If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then
									Call DrawFacing()
								End If
						End Select
				End Select
		End Select

		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True

	End Sub

End Module
