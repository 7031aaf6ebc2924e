' Builds the back view of a skirt on the gsDrawBackCAD canvas. It chooses named symbols from the
' current style settings and places each one at the common anchor dpP0. GetSkirtBackDrawing works
' through a fixed sequence: length lookup, canvas reset, lower body shape or a train drawing,
' extra princess seams for gored skirts, waist and closure details, side closures, and finally the
' hem, hemline treatment, pocket and pleat helpers. The steps share module-level state: udtStyle
' holds numeric codes, udtStyleText holds style names, iLength and sLength carry the length read
' at the start, and SymbolName is reused as scratch for every placement. The canvas stays hidden
' while symbols are added, then is shown and zoomed to fit at the end.
Imports System.Math
Partial Module modDrawingsBack

    ''' <summary>
    ''' Rebuilds the back drawing from scratch on each call, since it clears the canvas first, and
    ''' returns nothing; the result is the set of symbols left on gsDrawBackCAD. Symbols only
    ''' accumulate, because no branch removes one already placed, so each later step adds to what
    ''' earlier steps chose. Style names are matched as exact strings in Select Case, so a name that
    ''' matches none of the cases places nothing in that step.
    ''' </summary>
    Friend Sub GetSkirtBackDrawing()

        ' This call runs first because every later step keys on iLength, which the inline comments
        ' below mark as 2 for knee and 3 for long, and the plain zipper symbol name is built from
        ' sLength. The other three arguments are not read again in this routine.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' The canvas is hidden before it is cleared and filled, so the partly built drawing stays
        ' out of view. It is made visible again only at the end, so an early exit added between
        ' here and there would leave the canvas hidden.
        gsDrawBackCAD.Visible = False
        Call gsDrawBackCAD.ClearDrawing

        ' A train takes over the whole lower body: when TrainStyle is above zero, none of the
        ' style branches below run and GetSkirtTrainBackDrawing draws it from iLength instead.
        ' Later steps test TrainStyle = 0 separately, so a negative value would take the style
        ' branches here and still skip the gored seams and the hem shape.
        If udtStyle.TrainStyle > 0 Then
            Call GetSkirtTrainBackDrawing(iLength)
        Else
            'LStyle
            Select Case udtStyleText.LStyle
                ' These five style names share one shape table keyed on HemlineSweep (1 fitted, 2
                ' flared, 3 tapered). Each sweep starts with FittedLowerSide and then adds pieces
                ' by length. A sweep outside 1 to 3 places nothing in this step, and an iLength
                ' other than 2 or 3 leaves only FittedLowerSide. For example, Classic with sweep 2
                ' and iLength 3 places FittedLowerSide, FlaredKnee and FlaredLong.
                Case "Classic", "Wrap", "Asymmetrical", "Stretch Yoke", "Cabana"
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Fitted
                            ' Every placement follows the same two-step pattern: assign the shared
                            ' SymbolName, then pass it with the single anchor dpP0. No offsets are
                            ' computed here, so any alignment between pieces comes from the
                            ' symbols themselves.
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' The long length reuses the knee piece: it draws StraightLong plus
                            ' StraightKnee, so the knee section is present at both lengths.
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    ' A fish tail hem skips StraightLong but still gets
                                    ' StraightKnee. For these styles without a train,
                                    ' GetHemShapeBackDrawing is also called near the end of the
                                    ' routine.
                                    If udtStyleText.HemShape <> "Fish Tail" Then
                                        SymbolName = "StraightLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' At knee length the flared sweep adds a separate FlaredKneeHem. At
                            ' long length it adds FlaredLong instead, so the knee hem piece
                            ' appears only at knee length.
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 'Tapered
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Tapered differs from fitted at both lengths: knee uses TaperedKnee
                            ' alone, while long pairs the straight knee section with TaperedLong.
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "TaperedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Pegged ignores HemlineSweep and always uses the straight pieces. It then adds
                ' UnfittedGathers after the length pieces at every length, including lengths other
                ' than 2 and 3.
                Case "Pegged"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UnfittedGathers"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Gathered reads HemlineSweep but handles only 1 and 2, so a tapered sweep (3)
                ' places nothing in this step. The flared sweep also omits FittedLowerSide,
                ' leaving the flared gathered back to the gathered length symbol alone. Gather
                ' symbols from the waist step are suppressed for this style further down.
                Case "Gathered"
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Fitted
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "StraightGatheredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "StraightGatheredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "FlaredGatheredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "FlaredGatheredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Gored repeats the Classic shape table for all three sweeps. The gore seam lines
                ' are added later, in the TrainStyle = 0 block keyed on NumGores.
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Fitted
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 'Tapered
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "TaperedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Side Panel draws the straight shape and then a second set of princess panel
                ' pieces using the same layering rule. The short piece is placed at every length,
                ' the knee piece at lengths 2 and 3, and the long piece only at 3.
                Case "Side Panel"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "PrincessPanelShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "PrincessPanelKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "PrincessPanelKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Circle uses its own full-length pieces, so long places CircleSkirtLong without a
                ' separate knee section.
                Case "Circle"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "CircleSkirtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "CircleSkirtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Yoked ignores iLength here and always places the short straight hem. Its
                ' length-dependent parts come from GetSkirtYokeBackDrawing near the end, which
                ' also receives iLength.
                Case "Yoked"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Inset Hem stacks the straight shape and then pleat pieces chosen by InsetPleats.
                ' Only codes 1 and 2 place anything, so per the inline note, codes 3 and 4 draw no
                ' pleats in this routine.
                Case "Inset Hem"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case udtStyle.InsetPleats '1=Inset Pleats 2=Side Pleats 3=Double Pleats 4=Three Fold Pleats
                        Case 1
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "InsetPleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "InsetPleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Side pleats (2) also add the princess seam pieces with the usual short,
                        ' knee and long layering. For example, InsetPleats 2 with iLength 3 places
                        ' SidePleatsLong, PrincessShort, PrincessKnee and PrincessLong, on top of
                        ' the straight pieces.
                        Case 2
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "SidePleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "SidePleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "PrincessShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 'Knee
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Long
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Handkerchief adds zip extension pieces whenever LClosure is anything but 1. The
                ' knee extension is placed at every length and the long extension only at length
                ' 3, so a long handkerchief back gets three extension symbols.
                Case "Handkerchief"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "HandkerchiefKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "HandkerchiefLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    If udtStyle.LClosure <> 1 Then
                        SymbolName = "SkirtZipExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If
                ' Puzzle uses Case Else for the knee piece, as Sarong, Scarf Hem and Contoured do.
                ' Any iLength other than 3, including 1 or 0, therefore draws the knee version
                ' rather than nothing. Puzzle places no FittedLowerSide.
                Case "Puzzle"
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "PuzzleSkirtFittedLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Knee
                            SymbolName = "PuzzleSkirtFittedKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Tiered picks the tier symbol from NumTiers with an offset of two: 1 gives the
                ' three-tier piece, 2 the four-tier piece and 3 the five-tier piece. For example,
                ' NumTiers 2 at iLength 2 places FourTieredKnee. A NumTiers outside 1 to 3, or an
                ' iLength other than 2 or 3, leaves only FittedLowerSide.
                Case "Tiered"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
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
                        Case 3 'Long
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
                ' Eight Panel uses its own straight panel pieces. Its waist and closure come from
                ' a dedicated case in the waist step rather than the general one.
                Case "Eight Panel"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "PanelStraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "PanelStraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Flounced chooses one symbol by three keys in turn: the flounce type from
                ' SkirtFlounce, the tier count from NumTiers (again 1 means three tiers, 2 four
                ' and 3 five), and the length, where 3 is long and any other value is knee. For
                ' example, Pleated with NumTiers 3 and iLength 2 places FiveTierPleatedKnee. An
                ' unmatched flounce name or tier count leaves only FittedLowerSide.
                Case "Flounced"

                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.SkirtFlounce
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "ThreeTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "ThreeTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FourTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FourTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FiveTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FiveTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Gathered, Pleated, Handkerchief and Petal repeat the Circular pattern
                        ' and vary only the word in the symbol name. A new flounce type needs its
                        ' own case covering all three tier counts.
                        Case "Gathered"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "ThreeTierGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "ThreeTierGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FourTierGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FourTierGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FiveTierGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FiveTierGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Pleated"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "ThreeTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "ThreeTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FourTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FourTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FiveTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FiveTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Handkerchief"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "ThreeTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "ThreeTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FourTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FourTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FiveTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FiveTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Petal"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "ThreeTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "ThreeTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FourTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FourTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3 'Long
                                            SymbolName = "FiveTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else 'Knee
                                            SymbolName = "FiveTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Sarong draws one whole back piece per length and no FittedLowerSide. It also has
                ' an empty case in the waist step, so no waist or zipper symbols are added for it
                ' there.
                Case "Sarong"
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "SarongBackLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Knee
                            SymbolName = "SarongBackKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Unlike Sarong, Slash Waist has no Case Else, so only lengths 2 and 3 draw
                ' anything for it.
                Case "Slash Waist"
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "SlashWaistBackKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "SlashWaistBackLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Ruched, and Shirred below, follow the Side Panel layering: the straight shape
                ' first, then their own short piece at every length, then knee and long pieces
                ' stacked the same way.
                Case "Ruched"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "RuchedShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "RuchedKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "RuchedKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "RuchedLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Shirred"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "ShirredShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 'Knee
                            SymbolName = "ShirredKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Long
                            SymbolName = "ShirredKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ShirredLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Contoured keeps the fish tail exception from the Classic table at long length
                ' and adds the contour piece on top of the straight pieces. Every length other
                ' than 3 is treated as knee.
                Case "Contoured"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3 'Long
                            If udtStyleText.HemShape <> "Fish Tail" Then
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ContouredLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Knee
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ContouredKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Chevron draws fitted chevron pieces chosen by length and NumTiers (1 three, 2
                ' four, 3 five) and places no FittedLowerSide. Lengths other than 2 and 3 draw
                ' nothing. Its back zip is added in the waist step, and only when LClosure is 1
                ' and there is no train.
                Case "Chevron"
                    Select Case iLength
                        Case 2 'Knee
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
                        Case 3 'Long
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
                ' Scarf Hem treats every length but 3 as knee and draws a single whole back piece.
                Case "Scarf Hem"
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "ScarfHemBackLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Knee
                            SymbolName = "ScarfHemBackKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        ' The gored seam lines are added in a separate step that runs only without a train, since
        ' a train replaced the lower body shape above. Sweeps 1 and 3 share the straight princess
        ' seams, while sweep 2 uses flared versions.
        If udtStyle.TrainStyle = 0 Then
            Select Case udtStyleText.LStyle
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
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
                            ' Two gores and four gores place the same panel seam set. Any other
                            ' NumGores adds no panel seams, leaving only the princess seams above.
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
                        ' For the flared sweep, length 1 is handled here and draws only
                        ' PrincessShort. Lengths 2 and 3 use flared pieces with no short piece;
                        ' for example, iLength 3 places FlaredPrincessKnee and then
                        ' FlaredPrincessLong.
                        Case 2
                            Select Case iLength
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
                            ' Only two gores add flared panel seams: the knee panel piece at every
                            ' length, plus the long one at length 3. Four gores add nothing in the
                            ' flared case, unlike the straight case above.
                            Select Case udtStyle.NumGores
                                Case 2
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

        ' Waist and closure step. Five style names have dedicated cases that replace the general
        ' logic under Case Else: Sarong adds nothing, Stretch Yoke adds only its yoke, and
        ' Flounced, Chevron and Eight Panel choose their own waist symbols. This step is not gated
        ' on TrainStyle, except for the Chevron back zip.
        Select Case udtStyleText.LStyle
            Case "Sarong"
            Case "Stretch Yoke"
                SymbolName = "StretchYoke"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Flounced picks its waist as follows. LWaist 7 gives a facing, and 1 gives elastic
            ' with unfitted gathers whatever WaistFit is. Every other value gives a waistband with
            ' ZipperButton, plus belt loops when BeltLoops is set. ShortBackZipper is then placed
            ' for every waist type.
            Case "Flounced"
                Select Case udtStyle.LWaist
                    Case 7 'FacingWaist
                        SymbolName = "FacingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'Elastic
                        SymbolName = "ElasticWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedGathers"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Waistband"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ZipperButton"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops = True Then
                            SymbolName = "BeltLoops"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                SymbolName = "ShortBackZipper"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Chevron"
                ' The Chevron back zip needs both LClosure 1 and TrainStyle 0, and its symbol is
                ' chosen by length. Other closures get no back zip here, though codes 15 and 16
                ' still get side pieces in the next step.
                Select Case udtStyle.LClosure
                    Case 1
                        If udtStyle.TrainStyle = 0 Then
                            Select Case iLength
                                Case 2
                                    SymbolName = "ChevronBackZipKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ChevronBackZipLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
                ' Chevron waist codes: 2 is a waistband with ZipperButton for LClosure 1 or
                ' SideZipperButton for 6, 7 is a facing, 1 and 3 are elastic, 6 is ribbing, and 5
                ' is a high waist without darts. For elastic and ribbing, WaistFit 2 adds
                ' semi-fitted gathers and 3 adds unfitted gathers; other WaistFit values add none.
                Select Case udtStyle.LWaist
                    Case 2 'Waistband
                        SymbolName = "Waistband"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 7 'FacingWaist
                        SymbolName = "FacingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Codes 1 and 3 share this elastic branch, which places no closure button.
                    ' Ribbing below does add one.
                    Case 1, 3 'Elastic
                        SymbolName = "ElasticWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 'Ribbing
                        SymbolName = "RibbingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5 'HighWaistNoDarts
                        SymbolName = "HighWaistNoDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Eight Panel"
                ' Eight Panel handles the same waist codes as Chevron except 5, so a high waist
                ' without darts draws no waist symbol for this style. Elastic again places no
                ' closure button, and Eight Panel never gets a back zip.
                Select Case udtStyle.LWaist
                    Case 1, 3 'Elastic
                        SymbolName = "ElasticWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 'Ribbing
                        SymbolName = "RibbingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Waistband
                        SymbolName = "Waistband"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 7 'FacingWaist
                        SymbolName = "FacingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' General waist and closure logic for every other style, including Jeans and Hip
            ' Hugger, which have no case in the shape step. The closure part runs first and acts
            ' only on LClosure 1; the waist part follows for every closure.
            Case Else
                Select Case udtStyle.LClosure
                    Case 1 'Zipper
                        ' Jeans and Hip Hugger use hip zipper pieces instead of the plain zip
                        ' built from sLength. The hip button appears only with waist codes 2, 11,
                        ' 12 or 13, while the hip zip line depends only on length 2 or 3.
                        If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
                            Select Case udtStyle.LWaist
                                Case 2, 11, 12, 13
                                    SymbolName = "HipZipperButton"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "ZipHipKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ZipHipLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Other styles with LClosure 1 get a single button for waist codes 2,
                            ' 11, 12 and 13, or a dedicated zipper for a high waist without darts
                            ' (5). Other waist codes add no button here.
                            Select Case udtStyle.LWaist
                                Case 5
                                    SymbolName = "HighWaistNoDartsZipper"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2, 11, 12, 13
                                    SymbolName = "SngButton"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The placed name is "Zip" followed by sLength, so the drawing depends
                            ' on a symbol of exactly that name existing for each possible length
                            ' text. A TrainStyle of 2 skips the zip line, while other train values
                            ' still draw it.
                            If udtStyle.TrainStyle <> 2 Then
                                SymbolName = "Zip" & sLength
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                End Select
                ' Waist step for the general styles. Codes 11, 12 and 13 drew a button above but
                ' have no case here, so they add no waist symbol.
                Select Case udtStyle.LWaist 'Waist
                    ' The waistband branch places only the band, plus a side button for LClosure
                    ' 6. The back button for LClosure 1 came from SngButton above. For example,
                    ' Classic with LClosure 1, LWaist 2 and no train places SngButton, the Zip
                    ' symbol and Waistband, then gets a hem shape at the end.
                    Case 2 'Waistband
                        SymbolName = "Waistband"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 6 'SideZ
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 7 'FacingWaist
                        SymbolName = "FacingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Elastic adds gathers by WaistFit (2 semi-fitted, 3 unfitted), except for
                    ' Gathered, whose empty cases skip the gather symbol. The closure button is
                    ' then chosen by LClosure, 1 back and 6 side.
                    Case 1, 3 'Elastic
                        SymbolName = "ElasticWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                Select Case udtStyleText.LStyle
                                    Case "Gathered"
                                    Case Else
                                        SymbolName = "SemiFittedGathers"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyleText.LStyle
                                    Case "Gathered"
                                    Case Else
                                        SymbolName = "UnfittedGathers"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Ribbing repeats the elastic rules, including the Gathered exception, and
                    ' differs only in the waist symbol.
                    Case 6 'Ribbing
                        SymbolName = "RibbingWaist"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                Select Case udtStyleText.LStyle
                                    Case "Gathered"
                                    Case Else
                                        SymbolName = "SemiFittedGathers"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyleText.LStyle
                                    Case "Gathered"
                                    Case Else
                                        SymbolName = "UnfittedGathers"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                        Select Case udtStyle.LClosure
                            Case 1 'Zipper Button
                                SymbolName = "ZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 'Side Zip
                                SymbolName = "SideZipperButton"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A high waist without darts adds seam pieces by style. Gored gets the gored
                    ' high waist, plus the side panel when NumGores is 2. Ruched always gets both,
                    ' and Side Panel gets only the side panel. Other styles get the plain high
                    ' waist alone.
                    Case 5 'HighWaistNoDarts
                        SymbolName = "HighWaistNoDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                SymbolName = "HighWaistGored"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.NumGores = 2 Then
                                    SymbolName = "HighWaistSidePanel"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case "Ruched"
                                SymbolName = "HighWaistGored"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HighWaistSidePanel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Side Panel"
                                SymbolName = "HighWaistSidePanel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A yoked waist (LWaist 4) always places FacingWaist and adds YokedWaist for
                    ' every LClosure except 2. For example, LClosure 1 with no train gives the Zip
                    ' symbol from the closure part, then FacingWaist and YokedWaist; no button is
                    ' added, since 4 is not among the button codes.
                    Case 4 'Yoked
                        Select Case udtStyle.LClosure
                            Case 2 'FacingWaist
                                SymbolName = "FacingWaist"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FacingWaist"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "YokedWaist"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Side closures are handled for every style, train or not, after the waist step. Code 16
        ' adds a side gusset and 15 a side button, each with SideZipperButton. The waist step adds
        ' SideZipperButton only for LClosure 6, so these two codes do not place it twice.
        Select Case udtStyle.LClosure
            Case 16 'SidePanel
                SymbolName = "SideGusset"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SideZipperButton"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 15 'Side Button
                SymbolName = "SideButton"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SideZipperButton"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'LStyle
        Select Case udtStyleText.LStyle
            ' The hem shape is drawn only for the styles listed, and only without a train. Styles
            ' with their own hem pieces in the shape step, such as Circle, Tiered, Flounced,
            ' Chevron or Sarong, are not listed and get no hem shape call.
            Case "Classic", "Wrap", "Asymmetrical", "Pegged", "Inset Hem", "Side Panel", "Stretch Yoke", "Gathered", _
                 "Gored", "Ruched", "Shirred", "Contoured", "Cabana"
                If udtStyle.TrainStyle = 0 Then
                    Call GetHemShapeBackDrawing()
                End If
            ' Yoked calls its yoke drawing whatever TrainStyle is, passing iLength. The hem shape
            ' follows only for Straight or Gored yokes, and only without a train.
            Case "Yoked"
                Call GetSkirtYokeBackDrawing(iLength)
                Select Case udtStyleText.LYoke 'SYoke
                    Case "Straight", "Gored"
                        If udtStyle.TrainStyle = 0 Then
                            Call GetHemShapeBackDrawing()
                        End If
                End Select
        End Select

        ' The hemline treatment runs for any positive code and is not gated on style or train, so
        ' it also applies on top of a train drawing.
        If udtStyle.HemlineTreatment > 0 Then
            Call GetHemlineTreatmentBackDrawing()
        End If

        ' The pocket helper is called unconditionally for every skirt back, after all shape and
        ' waist symbols are in place.
        Call GetPantsPocketBackDrawing()

        ' The pleat helper runs once when any one of the three pleat flags is set, not once per
        ' flag.
        If udtStyle.CbBoxPleat = True Or udtStyle.BKickPleat = True Or udtStyle.SsBoxPleat = True Then
            Call GetBackBoxPleatDrawing()
        End If

        ' The selection is cleared before the canvas is shown. Zoom-to-fit runs last so the view
        ' takes in every symbol placed above, including those added by the helper calls.
        ReturnVal = gsDrawBackCAD.DeSelectAll
        gsDrawBackCAD.Visible = True

        Call gsDrawBackCAD.ZoomAllTool

    End Sub

End Module
