' Places the back-view drawing symbols for a dress with a waist-length skirt. Every symbol is
' anchored at dpP0. The choice of symbols depends on the skirt style text, the fields of udtStyle
' and the length code iLength. The routine first places a waistline fit symbol, then the
' lower-skirt symbols for the chosen style, then princess seam lines for gored skirts without a
' train. It finishes by handing off to the hem shape, yoke and hemline treatment routines. Each
' placement goes through PlaceBackDrawingSymbolBP using the shared SymbolName variable, so symbols
' are placed in the order the calls run.
Imports ElraDor.modFunctionCalls
Imports ElraDor.modGlobals
Imports ElraDor.modStructures

Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no arguments and returns nothing. All inputs are read from module-level state:
    ''' udtStyle, udtStyleText, iLength and dpP0. Its whole output is the sequence of symbol
    ''' placements and the calls to other drawing routines. A style, fit, sweep, tier or length
    ''' value that no Case covers places nothing for that branch and raises no error.
    ''' </summary>
    Friend Sub GetDressWaistLengthSkirtBackDrawing()
        ' Runs first because every later length test reads iLength. In the Select blocks below, a
        ' value of 2 picks the Knee symbols and 3 picks the Long ones. Most branches place nothing
        ' for any other value.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' Scarf Hem and Puzzle skip the generic waist fit symbol. Their lower-back branches
        ' already choose waist-fit-specific symbols from udtStyle.WaistFit.
        Select Case udtStyleText.LStyle
            ' Left empty on purpose, so these two styles fall through without a waist symbol.
            Case "Scarf Hem", "Puzzle"

            Case Else
                'Get the waistline fit symbol that goes at point P0
                Select Case udtStyle.WaistFit
                    ' WaistFit 1, 2 and 3 map to the fitted, semi-fitted and unfitted lower-side
                    ' symbols. Any other value places no waist symbol.
                    Case 1
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        'Lower Back
        Select Case udtStyleText.LStyle
            ' These four styles share one silhouette table, chosen first by hemline sweep and then
            ' by length.
            Case "Classic", "Wrap", "Asymmetrical", "Cabana"
                ' HemlineSweep 1 uses the Straight symbols, 2 the Flared ones and 3 the Tapered
                ' ones; any other sweep value draws no lower back.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        ' Only lengths 2 and 3 are handled, so length 1 draws nothing below the
                        ' waist symbol in this branch.
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' A Fish Tail hem shape suppresses StraightLong. At length 3 only
                                ' StraightKnee is then placed, and the hem shape drawing added at
                                ' the end supplies the rest.
                                If udtStyleText.HemShape <> "Fish Tail" Then
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                ' StraightKnee is placed at length 3 as well as length 2, so the
                                ' long outline is built from the knee symbol plus the long symbol.
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Flared sweep: both lengths place FlaredKnee. Length 2 caps it with
                    ' FlaredKneeHem, and length 3 extends it with FlaredLong instead.
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' FlaredKneeHem is placed only at knee length; at length 3,
                                ' FlaredLong takes its place.
                                SymbolName = "FlaredKneeHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tapered sweep: knee length uses a single TaperedKnee symbol.
                    Case 3
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' The long tapered outline starts from StraightKnee rather than
                                ' TaperedKnee, then adds TaperedLong below it.
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Pegged places a gathers symbol by fit, then a plain straight outline by length; it
            ' ignores HemlineSweep.
            Case "Pegged"
                ' Only WaistFit 3 gives unfitted gathers. Fits 1 and 2, and any other value, fall
                ' to SemiFittedGathers, so this branch always places a gathers symbol.
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "UnfittedGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SemiFittedGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Same straight outline as the Classic group at sweep 1, but without the Fish Tail
                ' check, so StraightLong is always placed at length 3.
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Gathered uses single gathered symbols per length rather than stacking knee and long
            ' pieces.
            Case "Gathered"
                ' Only sweeps 1 and 2 are covered; a tapered sweep of 3 places no lower-back
                ' symbol for this style.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightGatheredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightGatheredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredGatheredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredGatheredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Gored repeats the Classic sweep table without the Fish Tail check. Its seam lines
            ' are added later in the TrainStyle block.
            Case "Gored"
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Side Panel draws a straight outline, then a princess panel line whose length follows
            ' iLength.
            Case "Side Panel"
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Princess Panel
                SymbolName = "PrincessPanelShort"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "PrincessPanelKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PrincessPanelKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Circle uses one symbol per length and places nothing for other lengths.
            Case "Circle"
                Select Case iLength
                    Case 2
                        SymbolName = "CircleSkirtKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleSkirtLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Yoked places StraightShortHem whatever iLength is. The yoke itself and any further
            ' shaping come from GetSkirtYokeBackDrawing near the end.
            Case "Yoked"
                SymbolName = "StraightShortHem"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Inset Hem first draws the straight outline, then pleat symbols chosen by
            ' udtStyle.InsetPleats.
            Case "Inset Hem"
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' InsetPleats 1 adds inset pleats only. InsetPleats 2 adds side pleats plus
                ' princess seam lines. Any other value adds no pleat symbols.
                Select Case udtStyle.InsetPleats
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "InsetPleatsKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "InsetPleatsLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "SidePleatsKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SidePleatsLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The princess seam follows the same stacking rule as the outlines: Short
                        ' always, Knee at lengths 2 and 3, and Long only at length 3.
                        SymbolName = "PrincessShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Handkerchief places one hem symbol per length, then a zip extension when the back
            ' closure code is 0.
            Case "Handkerchief"
                Select Case iLength
                    Case 2
                        SymbolName = "HandkerchiefKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HandkerchiefLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' With BClosure 0, the zip extension and its knee piece are placed at every
                ' length, even when no handkerchief symbol was drawn.
                If udtStyle.BClosure = 0 Then
                    SymbolName = "SkirtZipExtension"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SkirtZipExtensionKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Only length 3 adds the long zip piece on top of the short and knee pieces.
                    If iLength = 3 Then
                        SymbolName = "SkirtZipExtensionLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
            ' Puzzle picks a whole back symbol from WaistFit and length, which is why the generic
            ' waist symbol was skipped at the top.
            Case "Puzzle"
                ' WaistFit 1, 2 and 3 select the fitted, semi-fitted and unfitted families; other
                ' fit values place nothing.
                Select Case udtStyle.WaistFit
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PuzzleSkirtFittedBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleSkirtFittedBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PuzzleSkirtSemiFittedBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleSkirtsemiFittedBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 2
                                SymbolName = "PuzzleSkirtUnfittedBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleSkirtUnfittedBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Tiered picks one symbol by length, then by tier count.
            Case "Tiered"
                Select Case iLength
                    Case 2
                        ' The tier count in the name is NumTiers plus two. For example, NumTiers 2
                        ' with iLength 3 reaches the Case 3 block and places FourTieredLong.
                        Select Case udtStyle.NumTiers
                            Case 1
                                SymbolName = "ThreeTieredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FourTieredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FiveTieredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.NumTiers
                            Case 1
                                SymbolName = "ThreeTieredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FourTieredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FiveTieredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Eight Panel uses its own panel outline symbols, one per length.
            Case "Eight Panel"
                Select Case iLength
                    Case 2
                        SymbolName = "PanelStraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelStraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Flounced selects on three keys: the flounce type text, the tier count and the
            ' length.
            Case "Flounced"
                ' Five flounce types are recognised here; any other SkirtFlounce text places no
                ' lower-back symbol.
                Select Case udtStyleText.SkirtFlounce
                    Case "Circular"
                        Select Case udtStyle.NumTiers
                            Case 1
                                ' Unlike most styles, any length other than 3 falls to Case Else.
                                ' For example, iLength 1 with NumTiers 1 places
                                ' ThreeTierFlounceKnee.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierFlounceLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierFlounceKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Same tier and length layout as the circular flounce, with gathered symbols.
                    Case "Gathered"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierGatheredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierGatheredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierGatheredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierGatheredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierGatheredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierGatheredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Pleated flounces follow the same pattern. NumTiers 3 with length 2 places
                    ' FiveTierPleatedKnee.
                    Case "Pleated"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierPleatedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierPleatedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierPleatedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierPleatedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierPleatedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierPleatedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Handkerchief flounces use the same tier mapping and knee fallback.
                    Case "Handkerchief"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierHandkerchiefLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierHandkerchiefKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierHandkerchiefLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierHandkerchiefKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierHandkerchiefLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierHandkerchiefKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Petal flounces use the same mapping. A NumTiers value outside 1 to 3 places
                    ' nothing for any flounce type.
                    Case "Petal"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ThreeTierPetalLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ThreeTierPetalKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FourTierPetalLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FourTierPetalKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FiveTierPetalLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FiveTierPetalKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' Ruched draws a straight outline, then a ruching overlay stacked by length.
            Case "Ruched"
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Ruching
                SymbolName = "RuchedShort"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "RuchedKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "RuchedLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Shirred follows the same two-layer pattern as Ruched, using the shirred back
            ' symbols.
            Case "Shirred"
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' ShirredBackShort is placed unconditionally; the knee and long pieces below
                ' extend it.
                SymbolName = "ShirredBackShort"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "ShirredBackKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirredBackKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Contoured adds a contour symbol over the straight knee outline for each length.
            Case "Contoured"
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ContouredKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        ' As in the Classic group, a Fish Tail hem drops StraightLong.
                        ' StraightKnee and ContouredLong are still placed.
                        If udtStyleText.HemShape <> "Fish Tail" Then
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "StraightKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ContouredLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' Chevron selects by fit, then length, then tier count; the digit in each name is
            ' NumTiers plus two.
            Case "Chevron"
                Select Case udtStyle.WaistFit
                    Case 1
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3FittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4FittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5FittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' The semi-fitted family uses the same length and tier layout as the fitted
                    ' one above.
                    Case 2
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Unfitted chevrons; a fit, length or tier value outside the listed cases
                    ' places nothing.
                    Case 3
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3UnFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3InFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4UnFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5UnFittedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' Scarf Hem chooses a back symbol by fit, with length 3 giving Long and every other
            ' length giving Knee.
            Case "Scarf Hem"
                Select Case udtStyle.WaistFit
                    Case 1
                        ' Case Else makes the knee symbol the default, so even length 1 draws a
                        ' fitted scarf hem.
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemSemiFittedBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemSemiFittedBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "ScarfHemUnfittedBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ScarfHemUnfittedBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

        ' Princess seam lines for gores are only drawn when there is no train, which
        ' udtStyle.TrainStyle 0 indicates here.
        If udtStyle.TrainStyle = 0 Then
            Select Case udtStyleText.LStyle
                ' Gored is the only style this block handles; every other style passes through
                ' untouched.
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        ' Straight and tapered sweeps share the straight princess seam: Short
                        ' always, Knee for lengths 2 and 3, and Long only for 3.
                        Case 1, 3
                            SymbolName = "PrincessShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' NumGores 2 and 4 add the same princess panel symbols. Any other gore
                            ' count adds no panel line.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 4
                                    SymbolName = "PrincessPanelShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The flared sweep uses flared princess seams. Here PrincessShort appears
                        ' only at length 1, unlike sweeps 1 and 3, where it is placed at every
                        ' length.
                        Case 2
                            Select Case iLength
                                ' For example, HemlineSweep 2 with iLength 3 skips PrincessShort
                                ' and places FlaredPrincessKnee, then FlaredPrincessLong.
                                Case 1
                                    SymbolName = "PrincessShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Only NumGores 2 adds a flared panel line here; a count of 4 gets
                            ' none under the flared sweep.
                            Select Case udtStyle.NumGores
                                Case 2
                                    ' FlaredPrincessPanelKnee is placed at any length, and the
                                    ' long piece is added only at length 3.
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredPrincessPanelLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                    End Select

            End Select
        End If

        ' After the silhouette and seams, hem shaping is delegated to separate routines for the
        ' styles that support it.
        Select Case udtStyleText.LStyle
            ' These styles take the generic hem shape drawing; Yoked is handled separately and
            ' every other style skips it.
            Case "Classic", "Inset Hem", "Asymmetrical", "Pegged", "Wrap", "Side Panel", "Gored", "Ruched", "Shirred", "Contoured", "Cabana"
                ' Both conditions are required: a hemline treatment of 6 or any train suppresses
                ' the hem shape. For example, treatment 6 with TrainStyle 0 skips it, but the
                ' treatment itself is still drawn below.
                If udtStyle.HemlineTreatment <> 6 And udtStyle.TrainStyle = 0 Then
                    Call GetHemShapeBackDrawing()
                End If
            Case "Yoked"
                ' The yoke drawing runs before the hem shape, and it receives the length code
                ' chosen by GetDrawingLength.
                Call GetSkirtYokeBackDrawing(iLength)
                Select Case udtStyleText.LYoke
                    ' Only straight or gored yokes get the hem shape drawing, under the same
                    ' treatment and train conditions as the other styles.
                    Case "Straight", "Gored"
                        If udtStyle.HemlineTreatment <> 6 And udtStyle.TrainStyle = 0 Then
                            Call GetHemShapeBackDrawing()
                        End If
                    Case Else
                End Select
            ' Styles not listed above get neither a hem shape nor a yoke drawing.
            Case Else
        End Select

        ' Any positive treatment code, 6 included, draws the treatment; 0 or a negative value
        ' draws none. This runs for every style, after all other symbols.
        If udtStyle.HemlineTreatment > 0 Then
            Call GetHemlineTreatmentBackDrawing()
        End If

    End Sub

End Module
