Partial Module modDrawingsBack

    'Skirt Completed
    Friend Sub GetDressSkirtBackDrawing()

        ' Places the back-view skirt symbols for a long skirt (ULength 3) or a full skirt (ULength
        ' 4). Any other ULength places nothing. Each symbol name is put in SymbolName just before
        ' the call that places it, and every placement uses the same point dpP0 with no offset
        ' added here.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' ULength picks the branch: 3 runs the long-skirt logic, 4 runs the full-skirt logic, and
        ' any other value, including 0, matches no case, so nothing is placed. Throughout both
        ' branches iLength is a separate value from ULength: 2 selects the Knee pieces and 3 the
        ' Long pieces. An iLength of 1 matches only the few places that test for it or fall to a
        ' Case Else.
        Select Case udtStyle.ULength

            ' The long branch works in three steps. It writes defaults into the style records,
            ' then adds a lower-side outline for three styles, then adds each style's own symbols
            ' chosen by the text name. Example: text Puzzle with WaistFit 2 and iLength 3 places
            ' SemiFittedLowerSide in the first block and then the semi-fitted long Puzzle back
            ' symbol in the second. The numeric LStyle default is not read again in this method,
            ' because every dispatch below uses udtStyleText.LStyle.
            Case Is = 3     'Long
                ' A zero LStyle is replaced with 1 in the style record itself, so the change
                ' outlives this call.
                If udtStyle.LStyle = 0 Then udtStyle.LStyle = 1 'default to side zip
                ' An empty style name is written back into udtStyleText as "Classic", so the
                ' Classic branch draws and the record keeps "Classic" after this call. The Full
                ' branch has no such default.
                If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"
                ' Select Case runs only its first matching case, so the outline and the style
                ' symbols need two separate blocks on the same text. This block adds the
                ' lower-side outline for Gathered, Scarf Hem and Puzzle, and the block below still
                ' adds each style's own symbols. Merging the two would drop one of the two groups
                ' for those three styles.
                Select Case udtStyleText.LStyle

                    ' In the long branch only these three styles get a lower-side outline. Every
                    ' other long style is drawn from its own symbols alone.
                    Case Is = "Gathered", "Scarf Hem", "Puzzle"
                        ' Only WaistFit 1, 2 and 3 add an outline here, so any other value adds
                        ' none. The Full branch instead falls back to the fitted outline.
                        Select Case udtStyle.WaistFit
                            ' WaistFit 1 picks the fitted outline. For example, a Gathered long
                            ' skirt with WaistFit 1 gets FittedLowerSide here and its empire
                            ' gathered symbol from the second block.
                            Case Is = 1
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' WaistFit 2 gives the semi-fitted outline, which is the same symbol
                            ' the full branch picks for 2.
                            Case Is = 2
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' WaistFit 3 gives the unfitted outline. The full branch reuses these
                            ' three outline symbols but tests its cases in the order 3, 2, Else.
                            Case Is = 3
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

                ' Each long style adds its hem, seam and detail symbols in this second Select on
                ' the same text. A text that matches none of the cases places nothing beyond any
                ' outline from the first block. Draped is such a text: only the full branch
                ' handles it, so a long Draped skirt places nothing at all.
                Select Case udtStyleText.LStyle

                    ' The four styles in this case place identical symbols for the same dart
                    ' count, sweep text and length. Example: Cabana with one back torso dart,
                    ' sweep text Flared and iLength 3 places EmpireSkirtDart, then FlaredKnee,
                    ' then FlaredLong.
                    Case "Classic", "Wrap", "Asymmetrical", "Cabana"
                        ' The empire dart is added only when there is exactly one back torso dart.
                        ' Zero, or two or more, add none.
                        If udtStyle.NumBTorsoDarts = 1 Then
                            ' Gored also places EmpireSkirtDart, but without any dart-count test.
                            ' These four styles are the only ones in this method that make it
                            ' depend on NumBTorsoDarts.
                            SymbolName = "EmpireSkirtDart"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        ' These styles choose the hem by the text udtStyleText.HemlineSweep, while
                        ' Gored reads the numeric udtStyle.HemlineSweep. A text other than
                        ' "Straight", "Flared" or "Tapered" places no hem.
                        Select Case udtStyleText.HemlineSweep
                            ' Only the text decides the hem here. udtStyle.HemlineSweep is not
                            ' consulted in this case even when it holds a value.
                            Case Is = "Straight"
                                ' A long hem is built from two symbols, the long piece plus a knee
                                ' piece, while a knee hem uses the knee piece alone.
                                Select Case iLength
                                    ' An iLength of 1 matches neither 2 nor 3. A short skirt in
                                    ' this group therefore gets the empire dart, when the dart
                                    ' count allows it, but no hem symbol.
                                    Case Is = 2
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        ' At length 3 StraightLong is placed before StraightKnee,
                                        ' while the Flared case below places its knee piece first.
                                        ' The order of placement is not the same for every hem.
                                        SymbolName = "StraightLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Flared example: iLength 2 places FlaredKnee alone, and iLength 3
                            ' places FlaredKnee and then FlaredLong.
                            Case Is = "Flared"
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Across this method TaperedKnee is placed only when iLength is 2.
                            ' Every tapered hem at length 3 uses TaperedLong together with a
                            ' straight knee piece.
                            Case Is = "Tapered"
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "TaperedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' At length 3 the tapered hem pairs StraightKnee with
                                    ' TaperedLong rather than TaperedKnee. Every tapered long hem
                                    ' in this method uses that same pairing.
                                    Case Is = 3
                                        ' Here StraightKnee is placed before TaperedLong. The
                                        ' tapered hem in the long Gored case places the same pair
                                        ' in the reverse order.
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Gathered reaches this case after the first block has already placed any
                    ' outline it gets. With WaistFit 1 and iLength 2 the result is FittedLowerSide
                    ' and then EmpireGatheredKnee. With WaistFit 0 and iLength 1 nothing is placed
                    ' at all.
                    Case "Gathered"
                        ' This case adds only the gathered empire symbol for the length. The
                        ' lower-side outline for Gathered came from the first block.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "EmpireGatheredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "EmpireGatheredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Gored runs three Selects on the numeric sweep in turn: princess seam lines,
                    ' then the hem, then panel lines. They stay separate blocks so that all three
                    ' symbol groups are placed for one sweep value.
                    Case "Gored"
                        ' Gored places the empire dart and both upper waist darts at every length
                        ' and every sweep value, with no check on NumBTorsoDarts. It does this
                        ' before the three sweep-driven blocks run.
                        SymbolName = "EmpireSkirtDart"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "UpperWaistDart1R"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "UpperWaistDart1L"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Sweep values are numeric here: 1 straight, 2 flared, 3 tapered. Any
                        ' other value skips seams, hem and panels alike.
                        Select Case udtStyle.HemlineSweep
                            ' Straight and tapered share the same princess seam pieces, and only
                            ' the hem block below tells them apart.
                            Case 1, 3 'straight, tapered
                                ' For straight and tapered sweeps PrincessShort is placed at every
                                ' length, with the knee and long seam pieces added on top of it.
                                SymbolName = "PrincessShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Example: sweep 3 with iLength 3 places PrincessShort,
                                ' PrincessKnee and PrincessLong here. The hem block then adds
                                ' TaperedLong and StraightKnee.
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2  'flared
                                ' For a flared sweep the seam symbol depends on length alone.
                                ' Length 1 gets PrincessShort, and lengths 2 and 3 each get one
                                ' flared seam symbol with no short piece under it.
                                Select Case iLength
                                    ' Example: sweep 2, iLength 1 and NumGores 2 give the three
                                    ' darts, then PrincessShort here. The hem block adds nothing
                                    ' at this length, and the panel block adds
                                    ' EmpireSkirtPrincessPanel and FlaredPrincessPanelKnee.
                                    Case Is = 1
                                        SymbolName = "PrincessShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "FlaredPrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredPrincessLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                        ' This second pass on the numeric sweep adds the hem. It places the same
                        ' pieces as the long Classic hem but reads the number instead of the text,
                        ' so a Gored hem ignores udtStyleText.HemlineSweep. An iLength of 1, or a
                        ' sweep outside 1 to 3, adds no hem.
                        Select Case udtStyle.HemlineSweep

                            Case Is = 1 'straight
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        ' For a straight Gored long hem StraightLong goes in
                                        ' before StraightKnee, the same order the Classic group
                                        ' uses.
                                        SymbolName = "StraightLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 2 'flared
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        ' At length 3 Gored places FlaredLong before FlaredKnee,
                                        ' the reverse of the Classic group's flared case. Both
                                        ' paths still add the same two symbols.
                                        SymbolName = "FlaredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3 'tapered
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "TaperedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "TaperedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select


                        ' The third pass adds the panel lines. It again groups straight with
                        ' tapered, so those two sweeps get exactly the same panel symbols, while
                        ' flared has its own flared panel set.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3 'straight, tapered
                                ' Panel lines are added only for exactly two gores. Any other
                                ' NumGores leaves the seams and hem without panels.
                                Select Case udtStyle.NumGores
                                    Case Is = 2
                                        ' Once NumGores is 2, PrincessPanelShort is placed at
                                        ' every length, including iLength 1. This matches how
                                        ' PrincessShort is placed in the seam block.
                                        SymbolName = "PrincessPanelShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        ' This code runs only inside the long branch, where
                                        ' ULength is 3. The empire panel line is therefore added
                                        ' for every two-gore straight or tapered Gored skirt, and
                                        ' the same holds for the ULength checks in the flared
                                        ' panel, Ruched and Shirred cases.
                                        If udtStyle.ULength = 3 Then
                                            SymbolName = "EmpireSkirtPrincessPanel"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End If

                                        Select Case iLength
                                            Case Is = 2
                                                SymbolName = "PrincessPanelKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            ' Worked case: sweep 1, NumGores 2 and iLength 3 place
                                            ' PrincessPanelShort, EmpireSkirtPrincessPanel,
                                            ' PrincessPanelKnee and PrincessPanelLong, in that
                                            ' order.
                                            Case Is = 3
                                                SymbolName = "PrincessPanelKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select
                            ' Flared panels skip the PrincessPanelShort piece that straight and
                            ' tapered place.
                            Case 2 'flared

                                Select Case udtStyle.NumGores
                                    Case Is = 2

                                        If udtStyle.ULength = 3 Then
                                            SymbolName = "EmpireSkirtPrincessPanel"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End If

                                        ' The flared panel knee symbol is placed at every length,
                                        ' including 1. Length 3 adds the long piece below it.
                                        SymbolName = "FlaredPrincessPanelKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Select Case iLength
                                            ' Only length 3 needs its own case here. The flared
                                            ' knee panel piece above is already placed at every
                                            ' length.
                                            Case Is = 3
                                                SymbolName = "FlaredPrincessPanelLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select
                        End Select

                    ' Side Panel always draws the straight hem and panel lines. No sweep setting
                    ' is read in this branch.
                    Case "Side Panel"

                        ' The empire panel line and the short panel piece are placed at every
                        ' length. The hem and the knee and long panel pieces depend on length.
                        SymbolName = "EmpireSkirtPrincessPanel"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The Side Panel hem is the same straight hem used elsewhere: the knee
                        ' piece alone at length 2, the long then the knee piece at length 3, and
                        ' none at length 1.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' PrincessPanelShort is placed even when iLength is 1. A short Side Panel
                        ' skirt therefore still gets EmpireSkirtPrincessPanel and
                        ' PrincessPanelShort.
                        SymbolName = "PrincessPanelShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case Is = 2
                                SymbolName = "PrincessPanelKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' At iLength 3 Side Panel places six symbols in total:
                            ' EmpireSkirtPrincessPanel, StraightLong, StraightKnee,
                            ' PrincessPanelShort, PrincessPanelKnee and PrincessPanelLong.
                            Case Is = 3
                                SymbolName = "PrincessPanelKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessPanelLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Circle is not in the first block, so a long Circle skirt gets no lower-side
                    ' outline, only the single circle symbol.
                    Case "Circle"
                        ' One circle symbol is placed per length. Lengths other than 2 and 3 place
                        ' none.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "CircleSkirtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "CircleSkirtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Yoked reads no waist fit, sweep, tier or closure field. Its one symbol is
                    ' the same for every combination of settings.
                    Case "Yoked"

                        ' Yoked places only the short straight hem, whatever iLength is.
                        SymbolName = "StraightShortHem"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Puzzle"
                        ' Puzzle already has its lower-side outline from the first block. Here
                        ' WaistFit and length pick the back symbol, and a WaistFit outside 1 to 3
                        ' places nothing more.
                        Select Case udtStyle.WaistFit
                            ' Fitted example: iLength 3 gives FittedLowerSide from the first block
                            ' plus PuzzleSkirtFittedBackLong here. iLength 1 leaves the outline
                            ' alone.
                            Case 1 'fitted
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PuzzleSkirtFittedBackKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "PuzzleSkirtFittedBackLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2 'semi fitted
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PuzzleSkirtSemiFittedBackKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "PuzzleSkirtsemiFittedBackLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' An unfitted Puzzle skirt pairs UnfittedLowerSide from the first
                            ' block with the unfitted back symbol for its length.
                            Case 3 'unfitted
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PuzzleSkirtUnfittedBackKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "PuzzleSkirtUnfittedBackLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Tiered tests iLength before NumTiers, the reverse of the nesting in
                    ' Flounced. Both still map NumTiers 1 to 3 onto three-, four- and five-tier
                    ' symbols.
                    Case "Tiered"

                        Select Case iLength
                            Case Is = 2
                                ' Symbol names count two more tiers than NumTiers: 1 gives
                                ' ThreeTiered, 2 gives FourTiered and 3 gives FiveTiered. Any
                                ' other NumTiers, or a length other than 2 or 3, adds no tier
                                ' symbol.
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
                            ' Example: NumTiers 3 with iLength 3 places FiveTieredLong only.
                            ' Tiered adds no outline, hem or seam symbols of its own.
                            Case Is = 3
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

                    ' Handkerchief gets no lower-side outline and reads no sweep or waist fit.
                    ' Only iLength and BClosure affect what it places.
                    Case "Handkerchief"

                        ' The hem symbol depends on length, while the closure pieces below depend
                        ' only on BClosure.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "HandkerchiefKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "HandkerchiefLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' With BClosure 0 the back empire line and the zip extension pieces are
                        ' added. SkirtZipExtension and its knee piece go on at every length, and
                        ' the long piece is added only at length 3.
                        If udtStyle.BClosure = 0 Then
                            '/**** add back empire symbol, add zip extension for visual reference! ****/
                            SymbolName = "BackEmpire"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SkirtZipExtension"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SkirtZipExtensionKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' Example: BClosure 0 with iLength 2 gives HandkerchiefKnee,
                            ' BackEmpire, SkirtZipExtension and SkirtZipExtensionKnee. iLength 1
                            ' gives the last three without a hem, and any non-zero BClosure leaves
                            ' only the hem.
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End If

                        End If

                    ' Inset Hem reads neither sweep nor waist fit, so its hem is always the
                    ' straight one.
                    Case "Inset Hem"

                        Select Case iLength
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' InsetPleats 1 adds inset pleats only. Value 2 adds side pleats plus the
                        ' princess seam pieces, and any other value leaves just the straight hem.
                        Select Case udtStyle.InsetPleats
                            Case 1 'inset
                                Select Case iLength
                                    ' An iLength of 1 matches neither case, so no pleat symbol is
                                    ' placed here even when InsetPleats is 1.
                                    Case 2
                                        SymbolName = "InsetPleatsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "InsetPleatsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2 'side
                                Select Case iLength
                                    Case 2
                                        SymbolName = "SidePleatsKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "SidePleatsLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The side-pleat option also carries princess seams: the short
                                ' piece at every length, with the knee and long pieces added by
                                ' length.
                                SymbolName = "PrincessShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' Worked case: InsetPleats 2 with iLength 3 places
                                    ' StraightLong, StraightKnee, SidePleatsLong, PrincessShort,
                                    ' PrincessKnee and PrincessLong, in that order.
                                    Case Is = 3
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Flounced reads only the flounce text and NumTiers. It adds no hem or outline
                    ' of its own, so the flounce symbol is the only one this method places for
                    ' this style.
                    Case "Flounced"

                        ' The flounce type is matched by its exact text. An unlisted type, or
                        ' NumTiers outside 1 to 3, adds no flounce symbol.
                        Select Case udtStyleText.SkirtFlounce

                            ' Every flounce type below follows the same pattern. NumTiers picks
                            ' three, four or five tiers, then iLength 3 picks the Long symbol and
                            ' every other length picks the Knee symbol.
                            Case "Circular"
                                Select Case udtStyle.NumTiers
                                    Case Is = 1
                                        ' Any iLength other than 3, including 1, falls to the knee
                                        ' symbol. Tiers map as in Tiered, for example NumTiers 2
                                        ' gives a four-tier symbol.
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "ThreeTierFlounceLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierFlounceKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FourTierFlounceLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierFlounceKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 3
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FiveTierFlounceLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierFlounceKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Gathered here is a flounce type matched on SkirtFlounce. It is
                            ' separate from the Gathered skirt style handled earlier and draws on
                            ' the TierGathered symbols.
                            Case "Gathered"
                                Select Case udtStyle.NumTiers
                                    Case Is = 1
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "ThreeTierGatheredLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierGatheredKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FourTierGatheredLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierGatheredKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 3
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FiveTierGatheredLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierGatheredKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Pleated flounces follow the same tier and length mapping. Example:
                            ' NumTiers 2 with iLength 3 gives FourTierPleatedLong.
                            Case "Pleated"
                                Select Case udtStyle.NumTiers
                                    Case Is = 1
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "ThreeTierPleatedLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPleatedKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FourTierPleatedLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPleatedKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 3
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FiveTierPleatedLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPleatedKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Handkerchief as a flounce type places one tiered handkerchief
                            ' symbol. It places none of the zip pieces that the Handkerchief style
                            ' case adds.
                            Case "Handkerchief"
                                Select Case udtStyle.NumTiers
                                    Case Is = 1
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "ThreeTierHandkerchiefLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierHandkerchiefKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FourTierHandkerchiefLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierHandkerchiefKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 3
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FiveTierHandkerchiefLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierHandkerchiefKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Example: Petal with NumTiers 1 and iLength 1 places
                            ' ThreeTierPetalKnee, because Case Else catches every length except 3.
                            Case "Petal"
                                Select Case udtStyle.NumTiers
                                    Case Is = 1
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "ThreeTierPetalLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPetalKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FourTierPetalLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPetalKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case Is = 3
                                        Select Case iLength
                                            Case Is = 3
                                                SymbolName = "FiveTierPetalLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPetalKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    Case "Eight Panel"

                        ' The empire panel line is placed at every length. Only lengths 2 and 3
                        ' add a panel hem.
                        SymbolName = "EmpireEightPanel"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case Is = 2
                                SymbolName = "PanelStraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Eight Panel uses its own PanelStraight hem pieces. At length 3 it
                            ' therefore places only PanelStraightLong, not a long-plus-knee pair.
                            Case Is = 3
                                SymbolName = "PanelStraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Ruched"

                        ' The straight hem is placed first, then the ruching symbols. RuchedShort
                        ' goes on at every length, and the knee and long pieces are added by
                        ' length.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        SymbolName = "RuchedShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' As in the Gored panel block, this check always passes inside the long
                        ' branch, so SkirtEmpireRuching is placed at every length.
                        If udtStyle.ULength = 3 Then
                            SymbolName = "SkirtEmpireRuching"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        Select Case iLength
                            Case Is = 2
                                SymbolName = "RuchedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Ruched at iLength 3 places six symbols: StraightLong, StraightKnee,
                            ' RuchedShort, SkirtEmpireRuching, RuchedKnee and RuchedLong.
                            Case Is = 3
                                SymbolName = "RuchedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "RuchedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Shirred is built like Ruched, with shirring symbols in place of the ruching
                    ' ones and EmpireShirringBack as its empire piece.
                    Case "Shirred"

                        ' The straight hem is placed first, then the shirring symbols.
                        ' ShirredBackShort goes on at every length, and the knee and long pieces
                        ' are added by length.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        SymbolName = "ShirredBackShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.ULength = 3 Then
                            SymbolName = "EmpireShirringBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        Select Case iLength
                            Case Is = 2
                                SymbolName = "ShirredBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "ShirredBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Shirred at iLength 1 still places ShirredBackShort and
                                ' EmpireShirringBack, but no hem and no knee or long shirring
                                ' piece.
                                SymbolName = "ShirredBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Contoured"

                        ' Contoured places nothing at lengths other than 2 and 3. Each length
                        ' pairs the straight knee piece with its contoured symbol.
                        Select Case iLength

                            ' Knee length places StraightKnee and then ContouredKnee. HemShape is
                            ' not checked at this length.
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ContouredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                ' A fish-tail hem at length 3 leaves out StraightLong, so only
                                ' StraightKnee and ContouredLong are placed. HemShape is compared
                                ' as exact text.
                                If udtStyleText.HemShape <> "Fish Tail" Then
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                                ' Every long contoured skirt gets StraightKnee and ContouredLong,
                                ' and only StraightLong depends on HemShape. Example: HemShape
                                ' Fish Tail gives StraightKnee and then ContouredLong.
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ContouredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Chevron"


                        ' Chevron picks by waist fit, then length, then tiers, with names counting
                        ' NumTiers plus two (NumTiers 1 gives Chevron3). A value outside the
                        ' listed cases at any of the three levels adds no chevron symbol.
                        Select Case udtStyle.WaistFit

                            ' Example: WaistFit 1, iLength 2 and NumTiers 2 give
                            ' Chevron4FittedKnee. Chevron has no entry in the outline block, so
                            ' this is its only symbol.
                            Case Is = 1
                                Select Case iLength
                                    Case Is = 2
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
                                    Case Is = 3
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

                            ' A semi-fitted Chevron uses the same nesting of length, then tiers.
                            ' Example: iLength 3 with NumTiers 3 gives Chevron5SemiFittedLong.
                            Case Is = 2
                                Select Case iLength
                                    Case Is = 2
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
                                    Case Is = 3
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


                            ' The unfitted case writes its length cases as Case 2 and Case 3
                            ' without Is, which match the same values as the Is forms used above.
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
                    Case "Scarf Hem"
                        ' Scarf Hem already has its lower-side outline from the first block. Any
                        ' iLength other than 3 falls to the knee symbol.
                        Select Case udtStyle.WaistFit
                            ' WaistFit 1 example: iLength 3 places FittedLowerSide from the first
                            ' block and then ScarfHemBackLong. iLength 1 or 2 gives
                            ' ScarfHemBackKnee instead.
                            Case 1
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
                            ' A WaistFit outside 1 to 3 places no scarf symbol here, and the first
                            ' block gave no outline either. A Scarf Hem skirt with such a WaistFit
                            ' therefore gets nothing from this method.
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

            ' Full skirts get no default style, so an empty or unlisted LStyle draws only the
            ' lower-side outline.
            Case Is = 4     'Full

                ' Unlike the long branch, WaistFit 0 or any value other than 2 or 3 falls back to
                ' the fitted outline. A full skirt therefore always gets exactly one lower-side
                ' symbol.
                Select Case udtStyle.WaistFit
                    ' The cases are tested in the order 3, 2, Else, so WaistFit 1 reaches the
                    ' fitted outline by way of Case Else.
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The full branch recognises only seven texts: Wrap, Classic, Gathered, Gored,
                ' Handkerchief, Draped and Circle. A long-only style such as Tiered or Chevron
                ' places just the outline here.
                Select Case udtStyleText.LStyle

                    ' Full Wrap always draws a straight hem and never adds EmpireSkirtDart. Long
                    ' Wrap, by contrast, follows the sweep text together with the Classic group.
                    Case "Wrap"
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Example: iLength 3 gives the outline, then StraightLong, then
                            ' StraightKnee.
                            Case Is = 3
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Classic"
                        ' Full Classic reads the numeric sweep (1 straight, 2 flared, 3 tapered),
                        ' whereas long Classic reads the text. A value outside 1 to 3 adds no hem.
                        Select Case udtStyle.HemlineSweep
                            ' Example: HemlineSweep 2 with iLength 3 gives the outline plus
                            ' FlaredKnee and then FlaredLong. Full Classic never checks the back
                            ' torso dart count.
                            Case 1
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "StraightLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            Case 3
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "TaperedKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "StraightKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Full Gathered reads BWaistStyle, a field the long branch never consults, and
                    ' it places no EmpireGathered symbol.
                    Case "Gathered"

                        ' BWaistStyle 3 picks the Down symbol and 2 the Up symbol. Every other
                        ' value, including 0, uses the plain drop gathered symbol.
                        Select Case iLength
                            Case Is = 2
                                Select Case udtStyle.BWaistStyle
                                    Case Is = 3
                                        SymbolName = "DropGatheredDownKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "DropGatheredUpKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Example: BWaistStyle 2 with iLength 3 places DropGatheredUpLong.
                            ' iLength 1 places no gathered symbol, leaving only the outline.
                            Case Is = 3
                                Select Case udtStyle.BWaistStyle
                                    Case Is = 3
                                        SymbolName = "DropGatheredDownLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 2
                                        SymbolName = "DropGatheredUpLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Full Gored places no empire dart and no upper waist darts. None of its
                    ' symbols are placed at iLength 1, so a short full Gored skirt gets only the
                    ' outline.
                    Case "Gored"

                        ' Straight and tapered share one case so that they share the princess
                        ' seams and panels. The inner Select on the same field then splits off
                        ' only the hem.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3 'straight, tapered

                                Select Case udtStyle.HemlineSweep
                                    Case 1  'straight
                                        Select Case iLength
                                            Case Is = 2
                                                SymbolName = "StraightKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Is = 3
                                                SymbolName = "StraightLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3  'tapered
                                        Select Case iLength
                                            Case Is = 2
                                                SymbolName = "TaperedKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Is = 3
                                                SymbolName = "StraightKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select


                                ' The full Gored branch places no PrincessShort piece. Seams
                                ' appear only at lengths 2 and 3.
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "PrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' Panel lines are added only for exactly two gores.
                                Select Case udtStyle.NumGores
                                    ' Unlike the long branch, two gores add no short panel piece
                                    ' and no empire panel line here. Example: NumGores 2 with
                                    ' iLength 2 gives PrincessPanelKnee only.
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 2
                                                SymbolName = "PrincessPanelKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Is = 3
                                                SymbolName = "PrincessPanelKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' The flared full Gored case runs hem, then Drop seams, then Drop
                            ' panels. With NumGores 2 and iLength 3 that is FlaredKnee,
                            ' FlaredLong, DropFlaredPrincessLong and DropFlaredPrinPanelLong,
                            ' after the outline.
                            Case 2  'flared

                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The flared full skirt uses the Drop seam and panel symbols
                                ' instead of the plain princess ones.
                                Select Case iLength
                                    Case Is = 2
                                        SymbolName = "DropFlaredPrincessKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "DropFlaredPrincessLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' Panel lines are added only for exactly two gores, and only at
                                ' lengths 2 and 3.
                                Select Case udtStyle.NumGores
                                    Case Is = 2
                                        Select Case iLength
                                            Case Is = 2
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Is = 3
                                                SymbolName = "DropFlaredPrinPanelLong"
                                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    Case "Handkerchief"

                        ' The hem symbol depends on length, while the zip pieces below depend only
                        ' on BClosure.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "HandkerchiefKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "HandkerchiefLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' With BClosure 0 the full skirt adds only the knee and long zip pieces.
                        ' The BackEmpire and SkirtZipExtension symbols placed in the long branch
                        ' are not added here.
                        If udtStyle.BClosure = 0 Then
                            '/**** add zip extension for visual reference! ****/
                            SymbolName = "SkirtZipExtensionKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' Example: BClosure 0 with iLength 3 gives the outline,
                            ' HandkerchiefLong, SkirtZipExtensionKnee and SkirtZipExtensionLong.
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End If

                        End If

                    Case "Draped"

                        ' Knee length uses SideDrapeBack, without a Knee suffix. Other lengths
                        ' place no drape.
                        Select Case iLength
                            Case Is = 2
                                SymbolName = "SideDrapeBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "SideDrapeBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Circle"

                        ' One circle symbol is placed per length. Lengths other than 2 and 3 place
                        ' none.
                        Select Case iLength
                            ' Full Circle places the same circle symbols as long Circle, but it
                            ' follows the lower-side outline that long Circle does not get.
                            Case Is = 2
                                SymbolName = "CircleSkirtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "CircleSkirtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select

    End Sub

End Module
