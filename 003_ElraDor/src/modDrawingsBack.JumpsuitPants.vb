' Builds the back view of a jumpsuit's lower half by choosing named drawing symbols from the style
' settings in udtStyle and udtStyleText, and passing each one, with the same anchor point dpP0, to
' PlaceBackDrawingSymbolBP. Control runs top to bottom. Waist/hip shaping comes first, then a
' large branch on the pants style text that adds outline, seam, length and hem symbols. After that
' come the shared back hemline routine (for some styles only), the crotch symbols and the pocket
' routine, and last the back CAD view is deselected, shown and zoomed. SymbolName is shared state
' that is overwritten before every placement, so each placement call must come right after its own
' assignment. Any setting that matches no Case adds nothing and raises no error.
Partial Module modDrawingsBack
	''' <summary>
	''' Takes no parameters and returns nothing; every choice comes from the current udtStyle and
	''' udtStyleText, so both must be filled in before the call. Symbols from separate branches add
	''' up rather than replace one another. For example, Classic with CrotchCut 2, ankle length,
	''' slim leg and a non-elastic hem passes the waist-fit side symbol, then TrouserSlim, then
	''' SlimAnkle, and then the hemline, crotch and pocket output.
	''' </summary>
	Friend Sub GetJumpsuitPantsBackDrawing()
		' The length option is read once and reused by every length switch below, so all branches
		' agree on a single length.
		iLength = udtStyle.PantLenOption
		'jumpsuit Waist/Hip Shaping
		Select Case udtStyle.WaistFit
			Case FITTED
				'fitted lower side
				SymbolName = "FittedLowerSide"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case SEMI_FITTED
				'semi-fitted lower side
				SymbolName = "SemiFittedLowerSide"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case UNFITTED
				'unfitted lower side
				SymbolName = "UnfittedLowerSide"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
		Select Case udtStyleText.LStyle
			' These four styles share the trouser outline and hem logic; the Bike Pants, Chevron
			' and Puzzle extras are added later inside this same Case.
			Case "Classic", "Chevron", "Puzzle", "Bike Pants"
				' The trouser length outline here is added only when CrotchCut is 2; any other
				' crotch cut skips this whole block and goes straight to the dart check.
				Select Case udtStyle.CrotchCut
					Case 2
						' Lengths other than the five options add no outline. At ankle length,
						' tapered and straight legs share the plain Trousers symbol, while slim,
						' flared and boot cut each have their own.
						Select Case iLength
							Case SHORTS_LEN_OPTION
								SymbolName = "TrousersShorts"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case BERMUDA_LEN_OPTION
								SymbolName = "TrousersBermuda"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case KNEE_LEN_OPTION
								SymbolName = "TrousersKnee"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case CAPRI_LEN_OPTION
								SymbolName = "TrousersCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case ANKLE_LEN_OPTION
								Select Case udtStyle.PantLegStyle
									Case TAPERED_LEG_OPTION, STRAIGHT_LEG_OPTION
										SymbolName = "Trousers"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case SLIM_OPTION
										SymbolName = "TrouserSlim"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case FLARED_OPTION
										SymbolName = "TrouserFlared"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case BOOT_CUT_OPTION
										SymbolName = "TrouserBootCut"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select 'trouser leg options
						End Select 'length options
				End Select 'top opening options

				' A second route to the princess seam and length outline, taken only when ULength
				' is 0 and BDarts is 1 to 4; any other dart count adds nothing here. This block
				' does not check CrotchCut.
				If udtStyle.ULength = 0 Then
					Select Case udtStyle.BDarts

						Case 1, 2, 3, 4
							SymbolName = "PrincessWaist"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							If udtStyle.ULength = EMPIRE Then
								SymbolName = "EmpirePrincess"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End If
							Select Case iLength
								Case SHORTS_LEN_OPTION
									SymbolName = "TrousersShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BERMUDA_LEN_OPTION
									SymbolName = "TrousersBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case KNEE_LEN_OPTION
									SymbolName = "TrousersKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case CAPRI_LEN_OPTION
									SymbolName = "TrousersCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case ANKLE_LEN_OPTION
									Select Case udtStyle.PantLegStyle
										Case TAPERED_LEG_OPTION, STRAIGHT_LEG_OPTION
											SymbolName = "Trousers"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case SLIM_OPTION
											SymbolName = "TrouserSlim"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case FLARED_OPTION
											SymbolName = "TrouserFlared"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case BOOT_CUT_OPTION
											SymbolName = "TrouserBootCut"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select 'trouser leg options
							End Select 'length options
					End Select
				End If

				' Unlike the Princess, panel and Side Panel branches, this one skips the hem
				' length symbol both for an elastic hem and for hemline value 10.
				If udtStyle.PantsHemline <> ELASTIC And udtStyle.PantsHemline <> 10 Then
					' Shorts, Bermuda and knee lengths use one symbol whatever the leg style. At
					' capri and ankle lengths the symbol is split by all five leg styles, so an
					' unknown leg style adds no hem symbol.
					Select Case iLength
						Case SHORTS_LEN_OPTION
							SymbolName = "Shorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case BERMUDA_LEN_OPTION
							SymbolName = "Bermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case KNEE_LEN_OPTION
							SymbolName = "Knee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case CAPRI_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
						Case ANKLE_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
					End Select 'length options
				End If 'not elastic hem
				' Added on top of the trouser and hem symbols above, not instead of them.
				If udtStyleText.LStyle = "Bike Pants" Then
					SymbolName = "BikePants"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If

				' Only slim, flared and boot cut legs get a chevron symbol; tapered and straight
				' Chevron pants keep just the shared trouser symbols.
				If udtStyleText.LStyle = "Chevron" Then
					Select Case udtStyle.PantLegStyle
						Case SLIM_OPTION
							SymbolName = "ChevronSlim"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case FLARED_OPTION
							SymbolName = "ChevronFlared"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case BOOT_CUT_OPTION
							SymbolName = "ChevronBootCut"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select 'leg tyles
				End If
				' The puzzle symbol exists only for capri and ankle lengths; shorter Puzzle pants
				' get no puzzle-specific symbol.
				If udtStyleText.LStyle = "Puzzle" Then
					Select Case iLength
						Case CAPRI_LEN_OPTION
							SymbolName = "PuzzleCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case ANKLE_LEN_OPTION
							SymbolName = "Puzzle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select 'pant length options
				End If
			' Princess always adds the princess waist seam, with no CrotchCut or dart condition,
			' and adds the empire seam only when ULength equals EMPIRE.
			Case "Princess"
				SymbolName = "PrincessWaist"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				If udtStyle.ULength = EMPIRE Then
					SymbolName = "EmpirePrincess"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
				' Same length-to-outline mapping as the Classic group, so a change to one length
				' mapping has to be repeated in each style branch that copies it.
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "TrousersShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case BERMUDA_LEN_OPTION
						SymbolName = "TrousersBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case KNEE_LEN_OPTION
						SymbolName = "TrousersKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case CAPRI_LEN_OPTION
						SymbolName = "TrousersCapri"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case ANKLE_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case TAPERED_LEG_OPTION, STRAIGHT_LEG_OPTION
								SymbolName = "Trousers"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case SLIM_OPTION
								SymbolName = "TrouserSlim"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case FLARED_OPTION
								SymbolName = "TrouserFlared"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case BOOT_CUT_OPTION
								SymbolName = "TrouserBootCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select 'leg style options
				End Select 'length optioins

				' Here only an elastic hem suppresses the hem length symbol; hemline value 10
				' still gets one, unlike in the Classic group.
				If udtStyle.PantsHemline <> ELASTIC Then
					Select Case iLength
						Case SHORTS_LEN_OPTION
							SymbolName = "Shorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case BERMUDA_LEN_OPTION
							SymbolName = "Bermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case KNEE_LEN_OPTION
							SymbolName = "Knee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case CAPRI_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
						Case ANKLE_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
					End Select 'length options
				End If 'not elastic hem
			' Both paneled styles start from the princess seam, then add a panel hip curve that
			' follows WaistFit. That curve is in addition to the lower side symbol already placed
			' from the same WaistFit at the top.
			Case "12 Gore", "Ruched"
				SymbolName = "PrincessWaist"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case udtStyle.WaistFit
					Case FITTED
						SymbolName = "PanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case SEMI_FITTED
						SymbolName = "SemiFittedPanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case UNFITTED
						SymbolName = "UnfittedPanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' An empire line adds two symbols here, the princess and the side panel empire
				' seams, while Side Panel alone adds only the side panel one.
				If udtStyle.ULength = EMPIRE Then
					SymbolName = "EmpirePrincess"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "EmpireSidePanel"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "TrousersShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case BERMUDA_LEN_OPTION
						SymbolName = "TrousersBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case KNEE_LEN_OPTION
						SymbolName = "TrousersKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case CAPRI_LEN_OPTION
						SymbolName = "TrousersCapri"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case ANKLE_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case TAPERED_LEG_OPTION, STRAIGHT_LEG_OPTION
								SymbolName = "Trousers"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case SLIM_OPTION
								SymbolName = "TrouserSlim"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case FLARED_OPTION
								SymbolName = "TrouserFlared"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case BOOT_CUT_OPTION
								SymbolName = "TrouserBootCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select 'trouser leg options
				End Select 'length options
				' Ruched reuses the whole 12 Gore drawing and only layers ruching symbols on it;
				' each ruching symbol below is paired with the panel symbol just before it.
				If udtStyleText.LStyle = "Ruched" Then
					SymbolName = "RuchingWaist"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					If udtStyle.ULength = EMPIRE Then
						SymbolName = "EmpireRuching"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End If
				End If
				' Panel pant symbols vary by leg style only at capri and ankle lengths. There,
				' slim, flared and boot cut have their own symbols and Case Else catches tapered,
				' straight and any other value, so these lengths always add a panel symbol.
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "PanelPantShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						If udtStyleText.LStyle = "Ruched" Then
							SymbolName = "RuchingShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case BERMUDA_LEN_OPTION
						SymbolName = "PanelPantBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						If udtStyleText.LStyle = "Ruched" Then
							SymbolName = "RuchingBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case KNEE_LEN_OPTION
						SymbolName = "PanelPantKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						If udtStyleText.LStyle = "Ruched" Then
							SymbolName = "RuchingKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case CAPRI_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case SLIM_OPTION
								SymbolName = "PanelPantSlimCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingCapriSlimCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case FLARED_OPTION
								SymbolName = "PanelPantFlaredCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingCapriFlared"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case BOOT_CUT_OPTION
								SymbolName = "PanelPantBootCutCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingCapriBootCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							' Case Else makes PanelPantCapri the default, so a leg style added
							' later gets this symbol unless it is given its own Case.
							Case Else
								SymbolName = "PanelPantCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
						End Select 'capri sub options
					Case ANKLE_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case SLIM_OPTION
								SymbolName = "PanelPantSlim"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingSlim"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case FLARED_OPTION
								SymbolName = "PanelPantFlared"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingFlared"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							Case BOOT_CUT_OPTION
								SymbolName = "PanelPantBootCut"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "RuchingBootCut"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
							' Ankle counterpart of the capri default: tapered, straight or
							' unrecognised leg styles fall through to the plain PanelPant and
							' Ruching pair.
							Case Else
								SymbolName = "PanelPant"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								If udtStyleText.LStyle = "Ruched" Then
									SymbolName = "Ruching"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
						End Select 'leg options
				End Select 'length options
				' Same hem length mapping as the Princess branch, with only ELASTIC excluded; the
				' Case order differs, but each leg style still maps to the same symbol.
				If udtStyle.PantsHemline <> ELASTIC Then
					Select Case iLength
						Case SHORTS_LEN_OPTION
							SymbolName = "Shorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case BERMUDA_LEN_OPTION
							SymbolName = "Bermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case KNEE_LEN_OPTION
							SymbolName = "Knee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case CAPRI_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
						Case ANKLE_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case FLARED_OPTION
									SymbolName = "FlaredAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case BOOT_CUT_OPTION
									SymbolName = "BootCutAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
					End Select 'length options
				End If 'not elastic hem
			' Tiered has one symbol for capri and a single shared symbol for every other length,
			' including shorts and any unrecognised value; it also gets no separate hemline
			' drawing further on.
			Case "Tiered"
				Select Case iLength
					Case CAPRI_LEN_OPTION
						SymbolName = "TieredCapri"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "Tiered"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			' Palazzo always adds the fitted lower side symbol, whatever the WaistFit. Its shorter
			' lengths use culottes symbols and only ankle length uses the Palazzo outline.
			Case "Palazzo"
				SymbolName = "FittedLowerSide"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "CulottesShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case BERMUDA_LEN_OPTION
						SymbolName = "CulottesBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case KNEE_LEN_OPTION
						SymbolName = "CulottesKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case CAPRI_LEN_OPTION
						SymbolName = "CulottesCapri"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case ANKLE_LEN_OPTION
						SymbolName = "Palazzo"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' A placket symbol is added only when LClosure is exactly 15; all other closure
				' values add nothing here.
				If udtStyle.LClosure = 15 Then
					SymbolName = "SsPlacketFitted"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
			' Pegged depends on length alone, ignoring leg style and waist fit beyond the shared
			' side shaping placed at the top.
			Case "Pegged"
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "PegTopShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case BERMUDA_LEN_OPTION
						SymbolName = "PegTopBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case KNEE_LEN_OPTION
						SymbolName = "PegTopKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case CAPRI_LEN_OPTION
						SymbolName = "PegTopCapri"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case ANKLE_LEN_OPTION
						SymbolName = "PegTop"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select 'lenght options
			' Side Panel uses the panel hip curves but, unlike 12 Gore, no princess waist seam.
			Case "Side Panel"
				Select Case udtStyle.WaistFit
					Case FITTED
						SymbolName = "PanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case SEMI_FITTED
						SymbolName = "SemiFittedPanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case UNFITTED
						SymbolName = "UnfittedPanelHipCurve"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select 'waist fit options.
				If udtStyle.ULength = EMPIRE Then
					SymbolName = "EmpireSidePanel"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If
				' Panel pant outlines here only separate slim from everything else, so flared and
				' boot cut legs use the default panel symbols at capri and ankle lengths.
				Select Case iLength
					Case SHORTS_LEN_OPTION
						SymbolName = "PanelPantShorts"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case BERMUDA_LEN_OPTION
						SymbolName = "PanelPantBermuda"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case KNEE_LEN_OPTION
						SymbolName = "PanelPantKnee"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case CAPRI_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case SLIM_OPTION
								SymbolName = "PanelPantSlimCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "PanelPantCapri"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select 'tapered or slim
					Case ANKLE_LEN_OPTION
						Select Case udtStyle.PantLegStyle
							Case SLIM_OPTION
								SymbolName = "PanelPantSlim"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "PanelPant"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select 'tapered or slim
				End Select 'length options
				' At capri and ankle lengths only tapered, slim and straight legs get a hem symbol
				' here; flared and boot cut Side Panel pants add none.
				If udtStyle.PantsHemline <> ELASTIC Then
					Select Case iLength
						Case SHORTS_LEN_OPTION
							SymbolName = "Shorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case BERMUDA_LEN_OPTION
							SymbolName = "Bermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case KNEE_LEN_OPTION
							SymbolName = "Knee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case CAPRI_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
						Case ANKLE_LEN_OPTION
							Select Case udtStyle.PantLegStyle
								Case TAPERED_LEG_OPTION
									SymbolName = "TaperedAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case SLIM_OPTION
									SymbolName = "SlimAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case STRAIGHT_LEG_OPTION
									SymbolName = "StraightAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select 'trouser leg options
					End Select 'length options
				End If 'not elastic hem
			' Briefs is a single-symbol style with no length, leg or hem choices; its crotch is
			' handled separately below.
			Case "Briefs"
				SymbolName = "Briefs"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case "Tap Shorts"
				' Only LWaist 2 uses the plain tap pants symbol; every other waist value,
				' including 0, gets the elastic variant.
				Select Case udtStyle.LWaist
					Case 2
						SymbolName = "TapPants"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "TapPantsElastic"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			' Both shorts styles share one back symbol here, but they part ways in the crotch
			' section below.
			Case "Booty Shorts", "Running Shorts"
				SymbolName = "BootyShortsBack"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select 'pants style
		'************************************************
		' pants back hemline options
		'************************************************
		Select Case udtStyleText.LStyle
			' Only these styles call the shared back hemline routine; Tiered, Palazzo, Briefs, Tap
			' Shorts, Booty Shorts, Running Shorts and any unlisted style skip it.
			Case "Classic", "Princess", "12 Gore", "Pegged", "Side Panel", "Bike Pants", "Puzzle", "Chevron", "Ruched"
				GetPantsBackHemlineDrawing()
		End Select
		'************************************************
		' back crotch
		'************************************************
		Select Case udtStyleText.LStyle
			' Briefs gets only PantCrotch and never BackCrotch. This section runs for every style,
			' including text that matched no Case above.
			Case "Briefs"
				SymbolName = "PantCrotch"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			' Only Booty Shorts takes the leotard crotch; Running Shorts falls to Case Else and
			' gets the regular pants crotch symbols.
			Case "Booty Shorts"
				SymbolName = "LeotardBackCrotch"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case Else
				' Every style that reaches Case Else always gets BackCrotch. PantCrotch is added
				' before it only when BClosure is 0, so any nonzero closure value leaves it out.
				If udtStyle.BClosure = 0 Then
					SymbolName = "PantCrotch"
					PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End If 'back closure concealed zipper
				SymbolName = "BackCrotch"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
		'************************************************
		' pant pockets
		'************************************************
		GetPantsPocketBackDrawing()
		'************************************************
		' prepare for sketch pad
		'************************************************
		ReturnVal = gsDrawBackCAD.DeSelectAll()
		' Shown only after all symbols and the hemline, crotch and pocket routines have run, so
		' the first display is the finished drawing.
		gsDrawBackCAD.Visible = True
		' Zoom comes last, after visibility is set, so the view is fitted to the completed back
		' drawing rather than a partial one.
		gsDrawBackCAD.ZoomAllTool()
	End Sub 'GetJumpsuitPantsBackDrawing 
End Module
