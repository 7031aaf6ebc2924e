' Builds the skirt half of a dress drawing by placing named drawing symbols, all at the shared
' anchor dpP0, chosen from the style settings held in udtStyle and udtStyleText. First
' GetDrawingLength runs, and its iLength selects knee (2) or long (3) pieces throughout. Then come
' the lower side lines by waist fit, a large branch on the lower style that places the silhouette
' and length pieces, and a second branch that layers wrap edges or gore seams on top. Last come
' hem shape or yoke drawings and any hemline treatment. Every placement reuses the shared
' SymbolName variable, so each assignment is consumed by the call right after it.
Option Strict Off
Option Explicit On

Imports System.Math
Imports DevExpress.Utils.Extensions
Imports DevExpress.Office.History

Partial Module modDrawings
	
	
	''' <summary>
	''' Places every skirt symbol for the current style in a fixed order: sides, silhouette,
	''' overlays, hem, then treatment. A long skirt is usually built by stacking the knee piece with
	''' a long extension piece rather than by one symbol. Combinations the branches do not list
	''' place nothing and raise no error.
	''' </summary>
	Friend Sub GetDressWaistLengthSkirtDrawing()
		' Runs before any symbol is placed because nearly every branch below reads iLength; knee
		' is 2 and long is 3, and most branches ignore any other value.
		GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
		' Check the Lower style
		Select Case udtStyleText.LStyle
			' Scarf Hem and Puzzle get no separate lower side line here; their own branches later
			' pick a symbol per WaistFit, so the side shape comes from there instead.
			Case "Scarf Hem", "Puzzle"
			Case Else
				Select Case udtStyleText.UStyle
					' A Wrap Dress upper also skips the lower side line, whatever the lower style
					' is.
					Case "Wrap Dress"
					Case Else
						' Draw a lower sides that is the same as the waistline
						Select Case udtStyle.WaistFit
							' WaistFit 1, 2 and 3 each place one side symbol; a WaistFit outside
							' 1–3, such as 0, leaves the skirt without side lines.
							Case 1
								SymbolName = "FittedLowerSide"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "SemiFittedLowerSide"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "UnfittedLowerSide"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select
		' The main branch places the silhouette and length pieces for the lower style. A style
		' with no case here, for example "Stretch Yoke", gets no length symbol but can still get a
		' hem shape from the last branch.
		Select Case udtStyleText.LStyle
			Case "Classic", "Wrap"
				Select Case udtStyle.HemlineSweep
					Case 1 ' Straight
						' For a straight sweep the knee piece is always part of the result, and
						' the long length adds StraightLong on top of it.
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								' With a Fish Tail hem shape the long straight extension is left
								' out, so a long Fish Tail skirt places only StraightKnee from
								' this branch.
								If Not (udtStyleText.HemShape = "Fish Tail") Then
									SymbolName = "StraightLong"
									Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End If
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2 ' Flared
						' LDarts picks between the plain flare pair (values 0 and 1) and a pleated
						' flare; any other LDarts value places nothing for a flared sweep.
						Select Case udtStyle.LDarts
							Case 0, 1 ' No darts or 2 darts
								Select Case iLength
									' The plain flared knee skirt needs two pieces: the knee
									' outline and a separate knee hem. The long version instead
									' pairs the knee outline with FlaredLong.
									Case 2 ' Knee
										SymbolName = "FlaredKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredKneeHem"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "FlaredKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' Pleated Flare
								' A pleated flare uses one self-contained symbol per length, with
								' no knee piece stacked under the long one.
								Select Case iLength
									Case 2 ' Knee
										SymbolName = "FlaredPleatedKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "FlaredPleatedLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case 3 ' Tapered
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "TaperedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							' A long tapered skirt reuses the straight knee piece for the upper
							' part and adds the tapered long extension below it.
							Case 3
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "TaperedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				' Only Wrap, not Classic, gets the wrap shape drawing, and it is added after the
				' sweep symbols already placed above.
				If udtStyleText.LStyle = "Wrap" Then
					Call GetSkirtWrapShapeDrawing()
				End If
			Case "Pegged" ' Pegged Style - Lower
				' Gathers for Pegged depend only on whether the fit is Unfitted (3); every other
				' WaistFit value, including 0, gets the semi-fitted gathers.
				Select Case udtStyle.WaistFit
					Case 3 'Unfitted
						SymbolName = "UnfittedGathers"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "SemiFittedGathers"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' The Pegged body is drawn with the same straight knee and long pieces as Classic,
				' but without the Fish Tail exception.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "StraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Gathered" ' Gathered Style - Lower
				' Gathered handles only the Straight (1) and Flared (2) sweeps; a Tapered sweep
				' (3) places no length symbol for this style.
				Select Case udtStyle.HemlineSweep
					Case 1 ' Straight
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "StraightGatheredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "StraightGatheredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2 ' Flared
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "FlaredGatheredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "FlaredGatheredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Gored" ' Gored Style - Lower
				' Gored reuses the Classic silhouette pieces, except that a flared knee gets no
				' separate hem piece. Its seam lines are added in the second branch below.
				Select Case udtStyle.HemlineSweep
					Case 1 ' Straight
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "StraightLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2 ' Flared
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "FlaredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "FlaredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "FlaredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3 ' Tapered
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "TaperedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "StraightKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "TaperedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			' Side Panel draws a straight skirt and then panel seam lines over it.
			' PrincessPanelShort is placed for every length, while the knee and long panel pieces
			' follow iLength.
			Case "Side Panel" ' Side Panel Style - Lower
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3 ' Long
						SymbolName = "StraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				SymbolName = "PrincessPanelShort"
				Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Panel seams stack the same way as the body: knee gets PrincessPanelKnee, and
				' long gets PrincessPanelKnee plus PrincessPanelLong.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "PrincessPanelKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3 ' Long
						SymbolName = "PrincessPanelKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "PrincessPanelLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			Case "Circle" ' Circular Skirt
				' A circle skirt has one complete symbol per length, so nothing is stacked.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "CircleSkirtKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "CircleSkirtLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Yoked" 'Yoked
				' Yoked places one fixed hem symbol whatever iLength is; the yoke and its length
				' are drawn later by GetSkirtYokeDrawing.
				SymbolName = "StraightShortHem"
				Call PlaceDrawingSymbolBP(SymbolName, dpP0)

			Case "Inset Hem" ' Inset Hem Style - Lower
				' Inset Hem starts from the same straight knee and long body as Pegged, and then
				' adds the inset according to InsetPleats.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "StraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' InsetPleats 1 adds pleat lines and 2 adds gore seams; any other value leaves
				' only the straight body.
				Select Case udtStyle.InsetPleats
					Case 1 'Insert Pleats	
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "InsetPleatsKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "InsetPleatsLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2 'Gores
						' For gores, PrincessShort is placed for every length, and the knee and
						' long seam pieces are stacked on top as the length requires.
						SymbolName = "PrincessShort"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "PrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "PrincessLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Handkerchief" ' Handkerchief Style - Lower
				' Handkerchief places its own outline per length, and can then add a zip
				' extension.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "HandkerchiefKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "HandkerchiefLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' A zip extension is drawn only when UClosure is 0 or 6. It always includes the
				' top and knee pieces, and the long piece is added only for iLength 3.
				If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
					SymbolName = "SkirtZipExtension"
					Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "SkirtZipExtensionKnee"
					Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					If iLength = 3 Then
						SymbolName = "SkirtZipExtensionLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
				End If
				
			Case "Puzzle"
				' Puzzle picks one complete symbol from WaistFit and iLength together. For
				' example, WaistFit 2 with iLength 3 gives "PuzzleSkirtsemiFittedLong", and a
				' WaistFit outside 1–3 places nothing.
				Select Case udtStyle.WaistFit
					Case 1 ' Fitted
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "PuzzleSkirtFittedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PuzzleSkirtFittedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2 ' Semi-fitted
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "PuzzleSkirtSemiFittedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PuzzleSkirtsemiFittedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3 ' Unfitted
						Select Case iLength
							Case 2 ' Knee
								SymbolName = "PuzzleSkirtUnfittedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PuzzleSkirtUnfittedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Tiered" ' Tiered Style - Lower
				' Tiered chooses length first and then NumTiers. NumTiers is an index rather than
				' a count, and values outside 1–3 place no tier symbol.
				Select Case iLength
					Case 2 ' Knee
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								SymbolName = "ThreeTieredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2 ' 4 Tiers
								SymbolName = "FourTieredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3 ' 5 Tiers
								SymbolName = "FiveTieredKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					' The long tiered symbols are complete on their own; unlike the straight
					' styles, no knee piece is placed under them.
					Case 3
						' Long
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								SymbolName = "ThreeTieredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2 ' 4 Tiers
								SymbolName = "FourTieredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3 ' 5 Tiers
								SymbolName = "FiveTieredLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Asymmetrical" ' Asymmetrical Style - Lower
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "AsymmetricalKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "AsymmetricalLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Eight Panel"
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "PanelStraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "PanelStraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Flounced" ' Flounced Style - Lower
				' Flounced picks its symbol from the flounce type (the text value), then NumTiers,
				' then length, which gives five types times three tier counts times two lengths.
				' An unlisted flounce type places nothing.
				Select Case udtStyleText.SkirtFlounce
					Case "Circular"
						' Three Tier Flounc
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								' Unlike most branches, any iLength other than 3 falls to the knee
								' symbol here, so an iLength of 1 still draws the knee flounce.
								Select Case iLength
									Case 3
										SymbolName = "ThreeTierFlounceLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "ThreeTierFlounceKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' 4 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FourTierFlounceLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FourTierFlounceKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 3 ' 5 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FiveTierFlounceLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FiveTierFlounceKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case "Gathered"
						' Three Tier Flounce
						' Gathered 
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								' Same rule as the circular flounce: only iLength 3 gives the long
								' symbol, and every other value gives the knee one.
								Select Case iLength
									Case 3
										SymbolName = "ThreeTierGatheredLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "ThreeTierGatheredKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' 4 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FourTierGatheredLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FourTierGatheredKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 3 ' 5 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FiveTierGatheredLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FiveTierGatheredKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case "Pleated"
						' Three Tier Flounce
						' Pleated 
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								' Pleated flounces follow the same tier index and length fallback
								' as the other flounce types.
								Select Case iLength
									Case 3
										SymbolName = "ThreeTierPleatedLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "ThreeTierPleatedKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' 4 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FourTierPleatedLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FourTierPleatedKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 3 ' 5 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FiveTierPleatedLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FiveTierPleatedKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case "Handkerchief"
						' Three Tier Flounce
						' Handkerchief
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								' Handkerchief flounces follow the same pattern: 1, 2 or 3 selects
								' the tier symbol, and length 3 is long with every other value
								' knee.
								Select Case iLength
									Case 3
										SymbolName = "ThreeTierHandkerchiefLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "ThreeTierHandkerchiefKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' 4 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FourTierHandkerchiefLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FourTierHandkerchiefKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 3 ' 5 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FiveTierHandkerchiefLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FiveTierHandkerchiefKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case "Petal"
						' Three Tier Flounce
						' Petal 
						Select Case udtStyle.NumTiers
							Case 1 ' 3 Tiers
								' Petal flounces use the same selection; a NumTiers outside 1–3
								' leaves the flounce undrawn.
								Select Case iLength
									Case 3
										SymbolName = "ThreeTierPetalLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "ThreeTierPetalKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 ' 4 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FourTierPetalLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FourTierPetalKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 3 ' 5 Tiers
								Select Case iLength
									Case 3
										SymbolName = "FiveTierPetalLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else ' Knee
										SymbolName = "FiveTierPetalKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
				End Select
				
			Case "Ruched"
				' Ruched draws a plain straight body first and then layers the ruching lines over
				' it in the same stacked way.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "StraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' The short ruching piece goes on for every length, the knee piece for lengths 2
				' and 3, and the long piece only for 3.
				SymbolName = "RuchedShort"
				Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case 2 'Knee Length
						SymbolName = "RuchedKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3 'Long Length
						SymbolName = "RuchedKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "RuchedLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			Case "Shirred"
				' Shirred repeats the Ruched pattern with its own symbols: a straight body, then a
				' short shirring piece, then knee and long shirring pieces as the length requires.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "StraightLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				SymbolName = "ShirredShort"
				Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case 2 'Knee Length
						SymbolName = "ShirredKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3 'Long Length
						SymbolName = "ShirredKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "ShirredLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			Case "Contoured"
				' Contoured places the straight body plus a contour overlay. For long length it
				' follows the same Fish Tail rule as the Classic straight sweep.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "ContouredKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						' A Fish Tail hem again drops StraightLong, while the knee body and
						' ContouredLong are still placed.
						If Not (udtStyleText.HemShape = "Fish Tail") Then
							SymbolName = "StraightLong"
							Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End If
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "ContouredLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Cabana"
				' Cabana is built like Contoured, with its own overlay pieces on the straight body
				' and the same Fish Tail exception for long length.
				Select Case iLength
					Case 2 ' Knee
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "CabanaKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						If Not (udtStyleText.HemShape = "Fish Tail") Then
							SymbolName = "StraightLong"
							Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End If
						SymbolName = "StraightKnee"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "CabanaLong"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
            Case "Chevron"
                ' Chevron selects from three nested keys: WaistFit, then iLength, then NumTiers.
                ' For example, WaistFit 2, iLength 3 and NumTiers 2 give "Chevron4SemiFittedLong".
                ' Any key outside its listed values places no chevron symbol.
                Select Case udtStyle.WaistFit
                    Case 1 'Fitted
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case 2 'Semi Fitted
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case 3 'Un Fitted
                        ' Unfitted chevrons use the same tier index, with 1, 2 and 3 mapping to
                        ' the 3, 4 and 5 names in the symbol.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3UnFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3InFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            Case "Scarf Hem" ' Fitted Style - Lower
                ' Scarf Hem picks one symbol from fit and length. Any iLength other than 3 falls
                ' to the knee variant, and a WaistFit outside 1–3 places nothing.
                Select Case udtStyle.WaistFit
                    Case 1 'Fitted
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Semi Fitted
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemSemiFittedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemSemiFittedKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'Un Fitted
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemUnfittedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemUnfittedKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The second branch adds details that sit on top of the silhouette already placed: wrap
        ' edges and extensions for Wrap, and princess seams for Gored. Every other style skips it.
        Select Case udtStyleText.LStyle
			Case "Wrap"
				' The shared wrap extension is only for the Straight and Rounded wrap shapes;
				' Diagonal, Curved, Petal and Scalloped do not get it.
				If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
					SymbolName = "WrapExtension"
					Call PlaceDrawingSymbolBP(SymbolName, dpP0)
				End If
				' Each wrap shape picks its own edge symbol, and every length other than 3 takes
				' the knee form. An unlisted shape text adds no edge.
				Select Case udtStyleText.SkirtWrapShape
					Case "Straight"
						' A straight wrap edge stacks like the skirt body: knee alone, or knee
						' plus long.
						Select Case iLength
							Case 3
								SymbolName = "WrapExtensionKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "WrapExtensionLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "WrapExtensionKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case "Diagonal"
						Select Case iLength
							Case 3 ' Long
								SymbolName = "SkirtDiagonalLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "SkirtDiagonalKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case "Rounded"
						Select Case iLength
							Case 3
								SymbolName = "RoundedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "RoundedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case "Curved"
						Select Case iLength
							Case 3
								SymbolName = "CurvedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CurvedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					' Petal edges are chosen by the text form of HemlineSweep ("Straight",
					' "Flared", "Tapered"), not by the numeric udtStyle value used elsewhere. A
					' text value not listed places nothing.
					Case "Petal"
						Select Case udtStyleText.LStyle
							Case "Yoked"
								Select Case udtStyleText.HemlineSweep
									Case "Straight"
										Select Case iLength
											Case 3
												SymbolName = "StraightYokePetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "StraightYokePetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case "Flared"
										Select Case iLength
											Case 3
												SymbolName = "FlaredYokePetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "FlaredYokePetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case "Tapered"
										Select Case iLength
											Case 3
												SymbolName = "TaperedYokePetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "TaperedYokePetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							Case Else
								' The plain petal symbols mirror the yoke-petal ones, with long
								' for iLength 3 and knee for any other length.
								Select Case udtStyleText.HemlineSweep
									Case "Straight"
										Select Case iLength
											Case 3
												SymbolName = "StraightPetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "StraightPetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case "Flared"
										Select Case iLength
											Case 3
												SymbolName = "FlaredPetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "FlaredPetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case "Tapered"
										Select Case iLength
											Case 3
												SymbolName = "TaperedPetalLong"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case Else
												SymbolName = "TaperedPetalKnee"
												Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
						End Select
					Case "Scalloped"
						' Scalloped follows the same rule, with the long edge for iLength 3 and
						' the knee edge otherwise.
						Select Case iLength
							Case 3
								SymbolName = "ScallopedLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ScallopedKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			Case "Gored"
				' Gored seams depend on the numeric sweep: Straight (1) and Tapered (3) share the
				' plain princess lines, and Flared (2) uses flared ones. Any other sweep adds no
				' seams.
				Select Case udtStyle.HemlineSweep
					Case 1, 3
						' PrincessShort is placed for every length in this case, and the knee and
						' long seam pieces stack on it as iLength requires.
						SymbolName = "PrincessShort"
						Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						Select Case iLength
							Case 2
								SymbolName = "PrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "PrincessLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
						' NumGores 2 adds a second set of panel seams alongside the princess
						' seams; any other NumGores value keeps only the princess lines.
						Select Case udtStyle.NumGores
							Case 2
								SymbolName = "PrincessPanelShort"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								Select Case iLength
									Case 2
										SymbolName = "PrincessPanelKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "PrincessPanelKnee"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "PrincessPanelLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case 2
						
						' For a flared sweep, PrincessShort is placed only when iLength is 1; knee
						' and long use FlaredPrincessKnee, plus FlaredPrincessLong for long.
						Select Case iLength
							Case 1
								SymbolName = "PrincessShort"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredPrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "FlaredPrincessKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "FlaredPrincessLong"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
						' For flared gores with NumGores 2, the knee panel seam is placed for
						' every length, including 1, and the long panel seam is added only for
						' iLength 3.
						Select Case udtStyle.NumGores
							Case 2
								SymbolName = "FlaredPrincessPanelKnee"
								Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								Select Case iLength
									Case 3
										SymbolName = "FlaredPrincessPanelLong"
										Call PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
				End Select
		End Select

		' The hem shape is drawn for the listed straight-based styles after all body symbols, so
		' it lands on top of them in placement order.
		Select Case udtStyleText.LStyle
			Case "Classic", "Gored", "Inset Hem", "Pegged", "Wrap", "Side Panel", "Stretch Yoke", "Ruched", "Shirred", "Contoured", "Cabana"
				Call GetHemShapeDrawing()
			Case "Yoked"
				' Yoked draws its yoke from iLength, and only LYoke 1 or 3 adds a hem shape; any
				' other LYoke value leaves the hem as the fixed StraightShortHem placed earlier.
				Call GetSkirtYokeDrawing(iLength)
				Select Case udtStyle.LYoke
					Case 1, 3
						Call GetHemShapeDrawing()
				End Select
		End Select


		' The hemline treatment runs last and only for a positive HemlineTreatment; 0 or a
		' negative value skips it.
		If (udtStyle.HemlineTreatment > 0) Then
			Call GetHemlineTreatment()
		End If

	End Sub
End Module
