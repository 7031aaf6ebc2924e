Partial Module modDrawings
    ''' <summary>
    ''' Builds the skirt part of the dress sketch. Placement only adds: each Select below that
    ''' matches puts its own layer of symbols on the sketch, and nothing here removes one. A single
    ''' style can therefore collect symbols from several Selects; a Wrap gets the side outline, the
    ''' Classic hem outline and the wrap edge. Every symbol goes to the same anchor, dpP0, and
    ''' nothing here offsets one symbol from another, so each symbol's artwork must already carry
    ''' its own position relative to that point.
    ''' </summary>
    Friend Sub GetDressSkirtDrawing()
        ' Every branch below keys off iLength, so this call stays ahead of the whole selection.
        ' Throughout, iLength 2 picks the Knee symbols and 3 the Long ones. Where a Select has no
        ' Case Else, 1 or any other value draws nothing for that layer.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' Only 3 and 4 have branches. Any other ULength falls through, and the sketch gets no
        ' skirt symbols.
        Select Case udtStyle.ULength
            Case 3
                ' A zero numeric style is forced to 1 before drawing. This writes into udtStyle
                ' itself, so the change lasts beyond this sketch. It does not touch the text form;
                ' the next line defaults that separately, and nothing here checks that the two
                ' agree.
                If udtStyle.LStyle = 0 Then
                    ' Only an exact 0 is replaced. A negative or any other nonzero LStyle keeps
                    ' its value, so after this line the numeric style is 1 or whatever nonzero
                    ' number it already held.
                    udtStyle.LStyle = 1
                End If
                ' The branches below compare only against the text form of the style. An empty
                ' string would match none of them and draw just the side outline, so "Classic" is
                ' the fallback. This default is applied only under ULength 3; ULength 4 has no
                ' such fallback.
                If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"
                ' This is the first of three Selects on the same text, and it decides only whether
                ' a side outline is drawn. For example, LStyle text Classic with WaistFit 2
                ' reaches Case Else and places SemiFittedLowerSide, and the next Select then adds
                ' the Classic body on top.
                Select Case udtStyleText.LStyle
                    ' Gathered, Scarf Hem and Puzzle get no generic side outline. Puzzle and Scarf
                    ' Hem pick a WaistFit-specific symbol further down, and Gathered draws an
                    ' EmpireGathered hem.
                    Case "Gathered", "Scarf Hem", "Puzzle"
                    ' Any text not listed in the empty Case lands here, including texts that no
                    ' later Select knows. An unrecognised LStyle under ULength 3 therefore still
                    ' shows a side outline and nothing else.
                    Case Else
                        ' WaistFit 1, 2 and 3 pick the Fitted, SemiFitted and Unfitted outlines.
                        ' Any other value leaves the side outline off, unlike ULength 4, whose
                        ' Case Else falls back to Fitted.
                        Select Case udtStyle.WaistFit
                            Case 1
                                ' SymbolName is not declared in this routine, and every placement
                                ' below overwrites it just before the call. After the routine
                                ' returns it therefore still holds the name of the last symbol
                                ' placed, or its earlier value if nothing was placed.
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' This is the second Select on the style text, and it draws the body of the skirt.
                ' Select Case stops at the first match, so each text reaches at most one Case
                ' here; a text with no Case adds nothing in this pass.
                Select Case udtStyleText.LStyle
                    ' Wrap shares this body with Classic, so any change inside this Case also
                    ' changes every Wrap sketch under ULength 3. That includes the empire dart,
                    ' which a Wrap with one front torso dart receives just as Classic does.
                    Case "Classic", "Wrap"
                        ' The empire dart is drawn only when exactly one front torso dart is set;
                        ' 0 or 2 leave it off.
                        If udtStyle.NumFTorsoDarts = 1 Then
                            SymbolName = "EmpireSkirtDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' HemlineSweep 1 draws the Straight symbols, 2 the Flared ones and 3 the
                        ' Tapered ones. At long length the knee symbol is placed as well as the
                        ' long one, so the long sketch carries both.
                        Select Case udtStyle.HemlineSweep
                            ' A HemlineSweep outside 1 to 3 matches none of these Cases. The body
                            ' is then left without a hem, though the side outline and the empire
                            ' dart may already have been placed.
                            Case 1
                                ' iLength 1 matches neither Case. A short Classic skirt with sweep
                                ' 1 therefore gets no hem symbol from this block, only its side
                                ' outline and possibly the dart.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Here the knee symbol goes first and the long one second, the
                                    ' reverse of the Straight case just above. The same two
                                    ' symbols end up on the sketch either way.
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Long tapered skirts use StraightKnee beside TaperedLong. A
                                    ' change to TaperedKnee therefore shows only on knee-length
                                    ' tapered skirts.
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Gathered takes its hem from iLength alone. HemlineSweep and WaistFit play no
                    ' part.
                    Case "Gathered"
                        ' Gathered also had its side outline skipped in the first Select. With
                        ' iLength 1 this routine therefore places no symbol at all for a Gathered
                        ' skirt under ULength 3.
                        Select Case iLength
                            Case 2
                                SymbolName = "EmpireGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "EmpireGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Gored layers four groups in order: the empire dart plus both upper waist
                    ' darts, then the princess seams, then the hem outline, then the panel lines
                    ' when NumGores is 2. The darts here are placed whatever NumFTorsoDarts holds.
                    Case "Gored"
                        SymbolName = "EmpireSkirtDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The R and L upper waist darts are always placed as a pair, so every
                        ' Gored sketch under ULength 3 carries both, next to the empire dart
                        ' placed just above.
                        SymbolName = "UpperWaistDart1R"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaistDart1L"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' For sweeps 1 and 3 the short princess seam is always drawn, and the knee
                        ' and long seams add to it. Sweep 2 has its own flared seam symbols and
                        ' draws PrincessShort only at iLength 1.
                        Select Case udtStyle.HemlineSweep
                            ' Sweeps 1 and 3 share one seam set. A tapered Gored skirt therefore
                            ' draws the same princess seams as a straight one, and only the hem
                            ' and, for sweep 3 at long length, the TaperedLong outline differ.
                            Case 1, 3
                                SymbolName = "PrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    ' This is the only spot under ULength 3 where iLength 1 draws
                                    ' a seam.
                                    Case 1
                                        SymbolName = "PrincessShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Each length places one flared seam only. Long does not add
                                    ' the knee seam as sweeps 1 and 3 do, so a long flared Gored
                                    ' skirt shows FlaredPrincessLong alone.
                                    Case 2
                                        SymbolName = "FlaredPrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredPrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                        ' This repeats the Classic hem selection for Gored. The two copies are
                        ' separate, so a change to one is not picked up by the other.
                        Select Case udtStyle.HemlineSweep
                            ' As a worked case, Gored with sweep 1 and iLength 3 places
                            ' PrincessShort, PrincessKnee and PrincessLong in the block above,
                            ' then StraightLong and StraightKnee here, after the empire dart and
                            ' both upper waist darts.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' This copy places the long flared hem before the knee
                                        ' one, the reverse of the Classic copy. Both copies still
                                        ' give the same pair of symbols.
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Long tapered Gored skirts also pair TaperedLong with
                                    ' StraightKnee, so the knee-level line stays straight here
                                    ' too.
                                    Case 3
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                        ' Panel lines are drawn only when NumGores is 2. Any other gore count
                        ' leaves the seams without panels.
                        Select Case udtStyle.HemlineSweep
                            ' Sweeps 1 and 3 share the plain princess panel symbols, matching the
                            ' seams they share above. Sweep 2 uses the flared panel set instead.
                            Case 1, 3
                                Select Case udtStyle.NumGores
                                    Case 2
                                        SymbolName = "PrincessPanelShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        ' This check runs inside the ULength 3 branch, so it is
                                        ' true here. The empire panel line is therefore placed
                                        ' whenever NumGores is 2.
                                        If udtStyle.ULength = 3 Then
                                            SymbolName = "EmpireSkirtPrincessPanel"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                        ' As with the seams, long length adds PrincessPanelLong on
                                        ' top of the knee panel. iLength 1 keeps only the short
                                        ' panel and the empire panel line.
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' The flared panel set has no short panel symbol, so
                            ' PrincessPanelShort is not placed for sweep 2 even when NumGores is
                            ' 2.
                            Case 2
                                Select Case udtStyle.NumGores
                                    Case 2
                                        If udtStyle.ULength = 3 Then
                                            SymbolName = "EmpireSkirtPrincessPanel"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                        ' The flared knee panel is placed for every iLength,
                                        ' including 1. Long length adds FlaredPrincessPanelLong on
                                        ' top of it.
                                        SymbolName = "FlaredPrincessPanelKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FlaredPrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' Side Panel always draws the empire panel line, a straight hem and the panel
                    ' lines. It ignores HemlineSweep and NumGores.
                    Case "Side Panel"
                        SymbolName = "EmpireSkirtPrincessPanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' This straight hem is the same pair of symbols that Classic sweep 1
                        ' draws. Side Panel with iLength 3 therefore gets both StraightLong and
                        ' StraightKnee, whatever HemlineSweep holds.
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The short panel line goes on for every iLength, including 1. The knee
                        ' and long panels then follow length, so a long Side Panel ends with
                        ' short, knee and long panel lines plus the empire panel line and, with
                        ' WaistFit 1 to 3, a side outline.
                        SymbolName = "PrincessPanelShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessPanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessPanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessPanelLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Circle, Asymmetrical and Handkerchief each place one hem symbol per length.
                    ' HemlineSweep has no effect on them.
                    Case "Circle"
                        ' iLength 1 gives no circle hem. A short Circle sketch is then left with
                        ' only the side outline from the first Select.
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Yoked draws only the short straight hem. Its outline does not change with
                    ' iLength or HemlineSweep.
                    Case "Yoked"
                        ' With WaistFit 1 to 3, a Yoked sketch under ULength 3 ends with exactly
                        ' two symbols: the side outline from the first Select and this short hem.
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Puzzle"
                        ' Puzzle also had its side outline skipped above. With iLength 1, or a
                        ' WaistFit outside 1 to 3, it draws no skirt lines at all.
                        Select Case udtStyle.WaistFit
                            ' For example, WaistFit 3 with iLength 2 places
                            ' PuzzleSkirtUnfittedKnee and nothing else from this routine, since
                            ' Puzzle gets no side outline and no later Select matches it.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PuzzleSkirtFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PuzzleSkirtFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PuzzleSkirtSemiFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PuzzleSkirtsemiFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PuzzleSkirtUnfittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PuzzleSkirtUnfittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Asymmetrical"
                        ' iLength 1 draws no asymmetrical hem. The side outline from the first
                        ' Select is then the only symbol this routine leaves.
                        Select Case iLength
                            Case 2
                                SymbolName = "AsymmetricalKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "AsymmetricalLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Inset Hem starts from the same straight hem as Classic sweep 1, whatever
                    ' HemlineSweep holds, and then adds either pleats or seams from InsetPleats
                    ' below.
                    Case "Inset Hem"
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' InsetPleats 1 adds the pleat symbols, while 2 adds princess seams
                        ' instead. Any other value leaves only the straight hem.
                        Select Case udtStyle.InsetPleats
                            ' The pleat symbols follow length only. With InsetPleats 1 and iLength
                            ' 1 no pleats are drawn, while InsetPleats 2 with iLength 1 still
                            ' places PrincessShort.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "InsetPleatsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "InsetPleatsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' The seams here follow the same short-plus-length pattern as Gored
                            ' sweeps 1 and 3: PrincessShort always, then PrincessKnee, then
                            ' PrincessLong as well at long length.
                            Case 2
                                SymbolName = "PrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Handkerchief"
                        ' The hem depends on iLength alone, and the zip extension below is chosen
                        ' separately from it. Either one can appear without the other.
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Closure codes 0 and 6 add the zip extension. Its knee part is placed for
                        ' every iLength, and its long part only when iLength is 3. Under ULength 3
                        ' the back empire line and the upper zip extension come with it.
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                            ' As a worked case, UClosure 6 with iLength 1 places BackEmpire,
                            ' SkirtZipExtension and SkirtZipExtensionKnee, but no handkerchief
                            ' hem, because iLength 1 matched no hem Case above.
                            SymbolName = "BackEmpire"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        End If
                    ' Flounced is not in the empty Case of the first Select. With WaistFit 1 to 3,
                    ' its flounce symbols therefore sit on top of a side outline.
                    Case "Flounced"
                        ' The flounce type is matched by its text, so a value outside these five
                        ' draws no flounce. The tier count in the symbol name is NumTiers plus
                        ' two: 1 picks ThreeTier, 2 FourTier, 3 FiveTier, and any other value
                        ' draws nothing. Any iLength other than 3 falls to the knee symbol, so 1
                        ' still draws a knee flounce.
                        Select Case udtStyleText.SkirtFlounce
                            ' For example, Circular with NumTiers 2 and iLength 3 places
                            ' FourTierFlounceLong. With iLength 1 or 2 the same settings place
                            ' FourTierFlounceKnee.
                            Case "Circular"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierFlounceLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierFlounceKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierFlounceLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierFlounceKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierFlounceLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierFlounceKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' The Gathered flounce shares the NumTiers and iLength mapping with
                            ' Circular, changing only the symbol family. This text is the flounce
                            ' type and is separate from the Gathered LStyle handled earlier.
                            Case "Gathered"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierGatheredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierGatheredKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierGatheredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierGatheredKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierGatheredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierGatheredKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Pleated follows the same mapping: one symbol per NumTiers value,
                            ' long at iLength 3 and knee for every other iLength.
                            Case "Pleated"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPleatedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPleatedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPleatedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPleatedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPleatedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPleatedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' This Handkerchief is a flounce type, not the Handkerchief LStyle
                            ' above. It places no BackEmpire line and no zip extension, whatever
                            ' UClosure holds.
                            Case "Handkerchief"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierHandkerchiefLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierHandkerchiefKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierHandkerchiefLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierHandkerchiefKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierHandkerchiefLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierHandkerchiefKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Petal flounces also treat iLength 1 like 2 and fall to the knee
                            ' symbol. NumTiers outside 1 to 3 leaves Petal without a flounce.
                            Case "Petal"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPetalLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPetalKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPetalLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPetalKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPetalLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPetalKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' Eight Panel always draws the empire panel line, then a straight panel hem by
                    ' length. It ignores HemlineSweep.
                    Case "Eight Panel"
                        SymbolName = "EmpireEightPanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' iLength 1 leaves just the empire panel line and, with WaistFit 1 to 3,
                        ' the side outline from the first Select.
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelStraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelStraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Ruched and Shirred both draw a straight hem first. They then add their own
                    ' lines from the short symbol down to the chosen length, so long length gets
                    ' short, knee and long.
                    Case "Ruched"
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' RuchedShort goes on for every iLength. iLength 1 therefore still gets
                        ' ruching lines, even though it gets no straight hem.
                        SymbolName = "RuchedShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' This check runs inside the ULength 3 branch, so it is true here and
                        ' SkirtEmpireRuching is placed on every Ruched sketch.
                        If udtStyle.ULength = 3 Then
                            SymbolName = "SkirtEmpireRuching"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "RuchedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuchedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "RuchedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Shirred"
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' As with Ruched, ShirredShort is placed for every iLength, so a short
                        ' Shirred skirt shows shirring lines with no hem.
                        SymbolName = "ShirredShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Inside this branch ULength is already 3, so EmpireShirring is placed on
                        ' every Shirred sketch.
                        If udtStyle.ULength = 3 Then
                            SymbolName = "EmpireShirring"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case iLength
                            Case 2
                                SymbolName = "ShirredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Contoured draws nothing for iLength 1 beyond the side outline. Knee length
                    ' adds StraightKnee together with ContouredKnee.
                    Case "Contoured"
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ContouredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' A fish-tail hem skips StraightLong at long length but keeps
                                ' StraightKnee, so ContouredLong is the only long outline drawn.
                                If udtStyleText.HemShape <> "Fish Tail" Then
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ContouredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Cabana"
                        ' Cabana mirrors Contoured symbol for symbol, including the Fish Tail test
                        ' on HemShape, with Cabana names in place of Contoured ones.
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CabanaKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' As with Contoured, a fish-tail hem leaves out StraightLong and
                                ' keeps StraightKnee, so CabanaLong is the only long outline.
                                If udtStyleText.HemShape <> "Fish Tail" Then
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CabanaLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tiered switches on iLength first and NumTiers second, with the same naming:
                    ' NumTiers 1 gives ThreeTiered, 2 FourTiered, 3 FiveTiered. Unlike Flounced,
                    ' iLength 1 draws no tiers.
                    Case "Tiered"
                        ' For example, iLength 3 with NumTiers 2 places FourTieredLong. NumTiers 0
                        ' or 4 places nothing, and neither does iLength 1 at any tier count.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "ThreeTieredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FourTieredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FiveTieredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "ThreeTieredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FourTieredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FiveTieredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Chevron"
                        ' Chevron picks one symbol from WaistFit, iLength and NumTiers, with the
                        ' same plus-two tier count in the name. For example, WaistFit 2, iLength 3
                        ' and NumTiers 1 give Chevron3SemiFittedLong. A value outside any one of
                        ' the three ranges draws no chevron.
                        Select Case udtStyle.WaistFit
                            ' Each WaistFit case holds the same grid of iLength then NumTiers, six
                            ' symbols per case. iLength 1 has no Case in any of the grids.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3FittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4FittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5FittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3FittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4FittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5FittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3SemiFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4SemiFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5SemiFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3SemiFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4SemiFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5SemiFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3UnFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4UnFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5UnFittedKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.NumTiers
                                            Case 1
                                                SymbolName = "Chevron3InFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "Chevron4UnFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "Chevron5UnFittedLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    Case "Scarf Hem"
                        ' Scarf Hem follows WaistFit. Any iLength except 3 gets the knee symbol,
                        ' so 1 still draws one.
                        Select Case udtStyle.WaistFit
                            ' For example, WaistFit 2 with iLength 1 places
                            ' ScarfHemSemiFittedKnee. WaistFit 1 uses the plain ScarfHem names,
                            ' and any WaistFit outside 1 to 3 draws no scarf hem.
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemSemiFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemSemiFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemUnfittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemUnfittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
                ' This third Select acts only on Wrap. It adds the wrap edge on top of the Classic
                ' hem outline that the second Select already drew for Wrap.
                Select Case udtStyleText.LStyle
                    ' The Wrap edge is built in three layers placed in order: the short extension,
                    ' the empire extension, then the hem edge by shape. For example, Straight with
                    ' iLength 3 places WrapExtension, EmpireWrapExtension, WrapExtensionKnee and
                    ' WrapExtensionLong.
                    Case "Wrap"
                        ' Only the Straight and Rounded shapes get the short wrap extension.
                        If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                            SymbolName = "WrapExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Every wrap shape except Petal gets an empire-level extension, and
                        ' Scalloped has its own version of it. A shape text outside the listed
                        ' ones still gets EmpireWrapExtension.
                        If udtStyle.ULength = 3 And udtStyleText.SkirtWrapShape <> "Petal" Then
                            ' The If and Else split guarantees that a Scalloped wrap gets only its
                            ' own empire symbol and never EmpireWrapExtension as well.
                            If udtStyleText.SkirtWrapShape = "Scalloped" Then
                                SymbolName = "EmpireScallopExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "EmpireWrapExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        ' Any shape other than these five adds no hem edge to the wrap.
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight"
                                ' Long straight wraps place the knee extension as well as the long
                                ' one.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapExtensionKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WrapExtensionLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "WrapExtensionKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' A Diagonal wrap under ULength 3 gets the empire extension but not
                            ' the short WrapExtension, which only Straight and Rounded receive.
                            Case "Diagonal"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "SkirtDiagonalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SkirtDiagonalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Rounded gets all three layers: WrapExtension, EmpireWrapExtension
                            ' and this hem edge, placed on top of the Classic body.
                            Case "Rounded"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "RoundedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "RoundedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Curved, like Diagonal, gets the empire extension and this hem edge
                            ' but no short WrapExtension.
                            Case "Curved"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "CurvedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CurvedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Petal receives neither the short WrapExtension nor an empire
                            ' extension. The hem edge chosen here is therefore its only wrap
                            ' symbol.
                            Case "Petal"
                                Select Case udtStyleText.LStyle
                                    Case "Yoked"
                                        ' The YokePetal family maps the HemlineSweep text just as
                                        ' Case Else below does. Straight, Flared and Tapered pick
                                        ' their own symbols, and long goes to iLength 3 only.
                                        Select Case udtStyleText.HemlineSweep
                                            Case "Straight"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "StraightYokePetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "StraightYokePetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Flared"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "FlaredYokePetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "FlaredYokePetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Tapered"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "TaperedYokePetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "TaperedYokePetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                    Case Else
                                        ' Petal wraps switch on the text form of HemlineSweep,
                                        ' while the hem outline drawn earlier used the numeric
                                        ' code. A text value other than Straight, Flared or
                                        ' Tapered draws no petal edge, even though the numeric
                                        ' outline was drawn.
                                        Select Case udtStyleText.HemlineSweep
                                            Case "Straight"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "StraightPetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "StraightPetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Flared"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "FlaredPetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "FlaredPetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Tapered"
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "TaperedPetalLong"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else
                                                        SymbolName = "TaperedPetalKnee"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                End Select
                            ' Scalloped pairs this hem edge with the EmpireScallopExtension placed
                            ' above, and it gets no short WrapExtension.
                            Case "Scalloped"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScallopedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScallopedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' Here WaistFit's Case Else falls back to Fitted, so every WaistFit value, 0 included,
            ' draws a side outline.
            Case 4
                ' The Cases are listed 3, 2 and then Else, and each value matches at most one of
                ' them. For example, WaistFit 5 falls to Case Else and draws FittedLowerSide.
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' No default is given to an empty LStyle text here, so it draws only the side
                ' outline. Styles handled under ULength 3 but missing here, such as Side Panel,
                ' Flounced, Tiered, Chevron and Yoked, also draw only the side outline.
                Select Case udtStyleText.LStyle
                    ' This Classic body matches the ULength 3 one except that it has no empire
                    ' dart. It is a separate copy, so an edit to one is not seen by the other.
                    Case "Classic"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Under ULength 4, Gathered uses the Drop gathered symbols chosen by
                    ' FWaistStyle, in place of the EmpireGathered hem used under ULength 3.
                    Case "Gathered"
                        Select Case iLength
                            Case 2
                                ' FWaistStyle 3 picks the Down symbol and 2 the Up symbol. Any
                                ' other value, 0 included, picks the plain gathered symbol.
                                Select Case udtStyle.FWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' The long case repeats the same FWaistStyle mapping with Long names.
                            ' iLength 1 matches neither Case and draws no gathered hem.
                            Case 3
                                Select Case udtStyle.FWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Unlike ULength 3, Gored here places no darts and no short princess seam.
                    ' Each sweep draws its hem, then its princess seams, then panel lines when
                    ' NumGores is 2. Sweep 2 uses the Drop flared seam and panel symbols.
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            ' As a worked case, sweep 1 with iLength 3 and NumGores 2 places
                            ' StraightLong, StraightKnee, PrincessKnee, PrincessLong,
                            ' PrincessPanelKnee and PrincessPanelLong, on top of the side outline.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The seams follow length only. With iLength 1, a sweep 1 Gored
                                ' skirt here draws the side outline and nothing else.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Unlike sweeps 1 and 3, the flared seams and panels place one symbol
                            ' per length, so long length does not add the knee seam or the knee
                            ' panel.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "DropFlaredPrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "DropFlaredPrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DropFlaredPrinPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Sweep 3 keeps its own tapered hem but reuses the plain princess
                            ' seams and panels of sweep 1.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    ' Knife Pleats and Draped are matched only under ULength 4. Under ULength 3
                    ' these texts draw only the side outline.
                    Case "Knife Pleats"
                        ' One Drop pleat symbol is placed per length. iLength 1 leaves the side
                        ' outline only.
                        Select Case iLength
                            Case 2
                                SymbolName = "DropPleatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropPleatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Circle"
                        ' These are the same circle hem symbols that ULength 3 uses, chosen the
                        ' same way by iLength.
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Handkerchief"
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Under ULength 4 only the knee and long zip extensions are added. There
                        ' is no BackEmpire line or upper SkirtZipExtension here.
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                            ' For example, UClosure 0 with iLength 2 places HandkerchiefKnee and
                            ' SkirtZipExtensionKnee, together with the side outline drawn above.
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    Case "Draped"
                        ' Knee and long use differently named front drape symbols, and iLength 1
                        ' gets no drape at all.
                        Select Case iLength
                            Case 2
                                SymbolName = "SideDrapeFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SideDrapeFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Wrap here always draws a straight hem, whatever HemlineSweep holds, and adds
                    ' no WrapExtension or empire extension. Only the Straight, Diagonal and
                    ' Rounded shapes add an edge; Curved, Petal and Scalloped draw just the
                    ' straight hem.
                    Case "Wrap"
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' A shape text outside Straight, Diagonal and Rounded matches no Case
                        ' here, so the sketch keeps only the side outline and the straight hem.
                        Select Case udtStyleText.SkirtWrapShape
                            ' Straight places the same knee and long extensions as under ULength
                            ' 3, with long length again adding the knee extension.
                            Case "Straight"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapExtensionKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WrapExtensionLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "WrapExtensionKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Diagonal wraps use the DiagonalDrop symbols here, not the
                            ' SkirtDiagonal symbols used under ULength 3.
                            Case "Diagonal"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "DiagonalDropLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DiagonalDropKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Rounded uses the same hem edge symbols as under ULength 3, without
                            ' the WrapExtension and EmpireWrapExtension that come with it there.
                            Case "Rounded"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "RoundedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "RoundedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
        End Select
    End Sub

End Module
