' Chooses and places the sleeve hem, gathers and cuff drawing symbols for the current style,
' reading every choice from udtStyle and udtStyleText. The sleeve length option becomes either a
' length word or a direct pick among four length variants, and each chosen name goes to
' PlaceDrawingSymbolBP with the same point dpP0. R-suffixed symbols are handled first, and
' L-suffixed ones follow only for certain style texts with a non-detachable sleeve. A Gathers cuff
' takes its own short path and returns early. The routine writes the shared variables iLength,
' sSleeveLength and SymbolName as it goes.
Partial Module modDrawings


    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from udtStyle, udtStyleText and dpP0
    ''' as they stand at call time, and all output is the sequence of PlaceDrawingSymbolBP calls.
    ''' The order of the calls below is therefore the order in which the symbols are placed: R hem,
    ''' gathers, then cuff, and after that the L equivalents. If no case matches, the routine places
    ''' nothing.
    ''' </summary>
    Private Sub GetSleeveCuffDrawing()

        ' iLength drives every length-specific Select below, and only the values 1 to 4 lead to a
        ' symbol in those Selects. Any other value places nothing there. The Wing Tip hem and some
        ' L-side sleeve styles are the exception: they still place fixed Long symbols whatever
        ' iLength holds.
        iLength = udtStyle.SleeveLenOption
        ' sSleeveLength is read only by the Gathers-cuff branch, which builds its names by
        ' concatenation instead of listing them. It is not reset here, so for a length option
        ' outside 1 to 4 it keeps whatever it held before this call. For example, option 3 gives
        ' "Med", which leads to GathersMedR and the related names.
        Select Case iLength
            Case 1
                sSleeveLength = "Short"
            Case 2
                sSleeveLength = "Elbow"
            Case 3
                sSleeveLength = "Med"
            Case 4
                sSleeveLength = "Long"
        End Select

        ' Cuff code 24 is handled on its own and returns early. It draws gathers, a binding cuff
        ' and a straight hem together, whatever the hem shape or sleeve style is. None of the
        ' hem-shape, cuff or L-section logic further down runs for this cuff code.
        Select Case udtStyle.SleeveCuff
            Case 24 'Gathers
                ' Each name is built as part name + length word + side letter. For SleeveLenOption
                ' 2 this places GathersElbowR, then BindingCuffElbowR, then StraightHemElbowR, in
                ' that order and all at dpP0.
                SymbolName = "Gathers" & sSleeveLength & "R"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BindingCuff" & sSleeveLength & "R"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "StraightHem" & sSleeveLength & "R"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The L-suffixed trio is skipped for the two style texts listed in the empty Case
                ' and for a detachable sleeve. Every other style text gets it. This is wider than
                ' the later L section, which only ever draws for Shoulder Drape or Peasant.
                Select Case udtStyleText.UStyle
                    Case "One Shoulder", "Kaftan Asymmetrical"
                    Case Else
                        ' With a detachable sleeve, only the R-suffixed trio is drawn. Otherwise
                        ' the L trio repeats the same three parts in the same order with the L
                        ' suffix. For example, a Peasant style at length 4 gets GathersLongL,
                        ' BindingCuffLongL and StraightHemLongL.
                        If udtStyle.SleeveDetachable = False Then
                            SymbolName = "Gathers" & sSleeveLength & "L"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BindingCuff" & sSleeveLength & "L"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightHem" & sSleeveLength & "L"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' Returning here stops the hem-shape and cuff Selects below from adding a second
                ' hem or cuff on top of the gathered trio. It also skips the later L section, so
                ' the L trio above is the only L drawing this cuff ever gets.
                Exit Sub
        End Select

        ' For every cuff other than 24, the hem shape decides the R side first. The four special
        ' shapes draw only their own hem symbol. Only the Case Else path goes on to the straight
        ' hem, gathers and cuff steps. As a result, a Notched, Godet, Pointed or Wing Tip hem
        ' never gets a cuff symbol from this routine, whatever SleeveCuff holds.
        Select Case udtStyle.SleeveHemShape
            ' Wing Tip ignores iLength. It always pairs WingTipHemR with the Long straight hem, so
            ' even with SleeveLenOption 1 it places StraightHemLongR.
            Case 8 'Wing Tip
                SymbolName = "WingTipHemR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraightHemLongR"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Notched, Godet and Pointed hems each pick exactly one of four length variants and
            ' nothing else for the R side. A length option outside 1 to 4 places nothing for them.
            ' The names are spelled out in full, so renaming a symbol means editing each of its
            ' four length lines here and again in the L section.
            Case 5 'Notched
                Select Case iLength
                    Case 1
                        SymbolName = "NotchedHemShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "NotchedHemElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "NotchedHemMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "NotchedHemLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Godet example: SleeveLenOption 3 places SleeveGodetMedR and nothing more on the R
            ' side, because the straight hem, gathers and cuff steps are reachable only from Case
            ' Else.
            Case 7 'Godet
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Pointed follows the same one-symbol pattern. The name stems differ between shapes
            ' (NotchedHem, SleeveGodet, PointedHem), so the stem has no common prefix that could
            ' be built from a variable the way the Gathers branch does it.
            Case 6 'Pointed
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Any hem shape code other than 5, 6, 7 or 8 lands here, including code 3, which the
            ' gathers test below depends on. This path runs three independent steps in a fixed
            ' order: first the straight hem with an optional bare NoCuff end, then gathers, then
            ' the cuff.
            Case Else
                'Straight
                Select Case udtStyle.SleeveStyle
                    ' Sleeve styles in this list get no straight hem and no NoCuff symbol. The
                    ' gathers and cuff steps after this Select are outside it, so they still run
                    ' for these styles.
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 38, 43, 48, 100 'No Sleeve or a Gathered Sleeve
                    Case Else
                        ' The straight hem is also withheld when SleeveSeam is 6, or when the cuff
                        ' is 11, 22 or 7. Those three cuffs still get their own cuff symbol
                        ' further down. Example: SleeveStyle 2, seam 1, cuff 11 and length 4 place
                        ' no straight hem, but later place StandOutCuffLongR.
                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 22 And udtStyle.SleeveCuff <> 7 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Cuff 0 matches no case in the cuff Select below, so this NoCuff
                            ' symbol is the only end finish it gets. Example: SleeveStyle 2, seam
                            ' 1, hem 0, cuff 0 and length 3 place StraightHemMedR, then
                            ' NoCuffMedR, and nothing more on the R side.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongR"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select
                ' Sleeve style 30 never gets gathers here, even with hem code 3. Because 30 is
                ' also in the excluded list above, a style-30 sleeve gets at most a cuff symbol
                ' from this path.
                If udtStyle.SleeveStyle <> 30 Then
                    Select Case udtStyle.SleeveHemShape 'not Gathered
                        ' Hem code 3 adds gathers on top of any straight hem already placed. For
                        ' example, style 2, seam 1, cuff 0 and length 1 place StraightHemShortR,
                        ' then NoCuffShortR, then GathersShortR.
                        Case 3
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' At most one cuff family is drawn, chosen by SleeveCuff, and each family has four
                ' length variants. Codes that are not listed, such as 0 or 20, fall through and
                ' draw no cuff. Code 24 cannot arrive here because of the early return above.
                Select Case udtStyle.SleeveCuff
                    ' Four codes share the Barrel drawing. For example, SleeveCuff 12 with length
                    ' 2 places BarrelCuffElbowR, which lands after any straight hem and gathers
                    ' already placed for this sleeve.
                    Case 1, 12, 13, 19 'Barrel
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Binding cuff 21 uses the same BindingCuff symbols as the cuff-24 branch. It
                    ' does not bring the extra gathers and forced straight hem that 24 adds; here
                    ' those depend on the earlier hem code, style and seam checks.
                    Case 21 'Binding
                        Select Case iLength
                            Case 1
                                SymbolName = "BindingCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BindingCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BindingCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BindingCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' French cuff example: length 3 gives FrenchCuffMedR. If the sleeve style is
                    ' in the excluded list, this may be the only R symbol drawn.
                    Case 2 'French
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 14 draws its own MockFrench symbols, not the French ones of code 2.
                    ' Length 4 gives MockFrenchCuffLongR.
                    Case 14 'Mock French
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Knit cuff 3 with length 1 places KnitCuffShortR. The straight hem before it
                    ' was still subject to the sleeve style, seam and cuff checks, so Knit does
                    ' not by itself guarantee a hem symbol.
                    Case 3 'Knit
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Western cuff 4 uses the same four-way length pick. With an out-of-range
                    ' length it stays undrawn, while a Wing Tip hem would never have reached here
                    ' in the first place.
                    Case 4 'Western Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Flounce cuff 5 example: length 2 places FlounceCuffElbowR after
                    ' StraightHemElbowR, provided the style, seam and cuff checks allowed the hem.
                    Case 5 'Flounce Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Offset cuff 6 is not one of the codes that suppress the straight hem. With
                    ' style 2 and seam 1, length 1 therefore places StraightHemShortR and then
                    ' OffsetCuffShortR.
                    Case 6 'Offset Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Roll Up is one of the three cuffs that suppress the straight hem above. For
                    ' a sleeve that would otherwise get a straight hem, length 2 draws only
                    ' RollUpCuffElbowR at this point, plus GathersElbowR earlier if the hem code
                    ' is 3.
                    Case 7 'Roll Up
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Wing Cuff (SleeveCuff 9) is separate from the Wing Tip hem (SleeveHemShape
                    ' 8). The Wing Tip hem branch never reaches this Select, so this routine
                    ' cannot draw the two together.
                    Case 9 'Wing Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Handkerchief cuff 10 at length 3 places HandkerchiefCuffMedR. Like most
                    ' cuffs here, it leaves the straight hem decision to the checks above.
                    Case 10 'Handkerchief
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Both stand-out codes share one drawing, and both suppressed the straight hem
                    ' earlier. With length 3, the R side therefore ends with StandOutCuffMedR and
                    ' has no StraightHemMedR.
                    Case 11, 22 'Stand Out
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Rib cuff 8 at length 4 places RibCuffLongR. As with every cuff, the name
                    ' depends only on iLength, not on sSleeveLength.
                    Case 8 'Rib
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Ruffle cuff 16 follows the same four-variant pattern. For example, length 1
                    ' places RuffleCuffShortR.
                    Case 16 'Ruffle
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Pleated cuff 18 at length 2 places PleatedCuffElbowR.
                    Case 18 'Pleated
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tie cuff 17 at length 3 places TieCuffMedR. The case order in this Select
                    ' does not matter, because each code appears in only one Case.
                    Case 17 'Tie Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Petal cuff 15 is the last case. Any unlisted code falls out of the Select
                    ' with no cuff drawn, and execution moves on to the L section.
                    Case 15 'Petal Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "PetalCuffShortR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalCuffElbowR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalCuffMedR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalCuffLongR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The L section runs after the R side, but only for three style texts, and the If inside
        ' narrows it further. One Shoulder is listed here but always excluded by the first test,
        ' so only Shoulder Drape and Peasant with a non-detachable sleeve get L symbols. Every
        ' other style text gets no L hem or cuff from this routine, apart from the Gathers-cuff
        ' branch above.
        Select Case udtStyleText.UStyle
            Case "One Shoulder", "Shoulder Drape", "Peasant"
                ' Both conditions must hold. For example, Peasant with SleeveDetachable False
                ' passes, while Shoulder Drape with a detachable sleeve skips all L drawing.
                If udtStyleText.UStyle <> "One Shoulder" And udtStyle.SleeveDetachable = False Then
                    ' The hem shape choice mirrors the R side, so the L hem uses the same shape
                    ' code as the R hem already placed.
                    Select Case udtStyle.SleeveHemShape
                        ' As on the R side, Wing Tip ignores length and pairs its hem with the
                        ' Long straight hem. No cuff follows for this shape.
                        Case 8 'Wing Tip
                            SymbolName = "WingTipHemL"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightHemLongL"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Notched, Godet and Pointed L variants use the same length pick as their
                        ' R counterparts. For these shapes, the L side also gets no cuff symbol.
                        Case 5 'Notched
                            Select Case iLength
                                Case 1
                                    SymbolName = "NotchedHemShortL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "NotchedHemElbowL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "NotchedHemMedL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "NotchedHemLongL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Godet example: a Peasant style at length 1 places SleeveGodetShortL and
                        ' nothing else on the L side.
                        Case 7 'Godet
                            Select Case iLength
                                Case 1
                                    SymbolName = "SleeveGodetShortL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SleeveGodetElbowL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SleeveGodetMedL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SleeveGodetLongL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Pointed at length 4 places PointedHemLongL. An out-of-range length
                        ' places nothing.
                        Case 6 'Pointed
                            Select Case iLength
                                Case 1
                                    SymbolName = "PointedHemShortL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PointedHemElbowL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PointedHemMedL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PointedHemLongL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Unlike the R side, the straight-hem step here has an extra gate.
                        ' Shoulder Drape still goes on to the gathers and cuff steps below, even
                        ' though it skips this one.
                        Case Else
                            'Straight
                            If udtStyle.SleeveStyle <> -1 And udtStyleText.UStyle <> "Shoulder Drape" Then
                                Select Case udtStyle.SleeveStyle
                                    ' This is the same no-sleeve or gathered list as on the R
                                    ' side. These styles get no L straight hem and no L NoCuff.
                                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 38, 43, 48, 100 'No Sleeve or a Gathered Sleeve
                                    Case Else
                                        ' A second Select gives some sleeve styles an L ending
                                        ' that the R side does not give them. Petal sleeve 15 and
                                        ' styles 10, 14, 16, 18, 32 and 33 get a NoCuff symbol
                                        ' without any straight hem, regardless of cuff or seam. On
                                        ' the R side, the same styles go through the ordinary
                                        ' straight-hem rule.
                                        Select Case udtStyle.SleeveStyle
                                            ' Petal sleeve gets NoCuff only for Med and Long
                                            ' lengths, so lengths 1 and 2 place nothing at this
                                            ' step. For example, length 3 places NoCuffMedL.
                                            Case 15 'Petal Sleeve
                                                Select Case iLength
                                                    Case 3
                                                        SymbolName = "NoCuffMedL"
                                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 4
                                                        SymbolName = "NoCuffLongL"
                                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            ' These styles always get NoCuffLongL, whatever
                                            ' iLength is, even 1 or a value outside 1 to 4. Any
                                            ' cuff symbol chosen below is added on top of it.
                                            Case 10, 14, 16, 18, 32, 33
                                                SymbolName = "NoCuffLongL"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                ' The remaining styles use exactly the R-side rule:
                                                ' no straight hem for seam 6 or for cuffs 11, 22 and
                                                ' 7, and a NoCuff symbol only when the cuff code is
                                                ' 0.
                                                If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 22 And udtStyle.SleeveCuff <> 7 Then
                                                    Select Case iLength
                                                        Case 1
                                                            SymbolName = "StraightHemShortL"
                                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        Case 2
                                                            SymbolName = "StraightHemElbowL"
                                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        Case 3
                                                            SymbolName = "StraightHemMedL"
                                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        Case 4
                                                            SymbolName = "StraightHemLongL"
                                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                                    ' Example: Peasant, style 2, seam 1, cuff 0 and
                                                    ' length 2 place StraightHemElbowL and then
                                                    ' NoCuffElbowL.
                                                    If udtStyle.SleeveCuff = 0 Then
                                                        Select Case iLength
                                                            Case 1
                                                                SymbolName = "NoCuffShortL"
                                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 2
                                                                SymbolName = "NoCuffElbowL"
                                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 3
                                                                SymbolName = "NoCuffMedL"
                                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            Case 4
                                                                SymbolName = "NoCuffLongL"
                                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        End Select
                                                    End If
                                                End If
                                        End Select
                                End Select
                            End If
                            ' This gathers test reads the text field udtStyleText.SleeveHemShape
                            ' and compares it with "Gathered", whereas the R side compares the
                            ' numeric udtStyle.SleeveHemShape with 3. The L gathers therefore
                            ' depend on the text value, not on the code. Style 30 is excluded here
                            ' as well.
                            If udtStyle.SleeveStyle <> 30 Then
                                Select Case udtStyleText.SleeveHemShape
                                    Case "Gathered"
                                        Select Case iLength
                                            Case 1
                                                SymbolName = "GathersShortL"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GathersElbowL"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "GathersMedL"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "GathersLongL"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            End If
                            ' The L cuff Select covers the same codes as the R one, listed in a
                            ' slightly different order, which has no effect since each code
                            ' matches only one Case. This step also runs for Shoulder Drape, so
                            ' that style can get an L cuff without an L straight hem.
                            Select Case udtStyle.SleeveCuff
                                ' Example: Peasant with cuff 19 and length 3 places
                                ' BarrelCuffMedL.
                                Case 1, 12, 13, 19 'Barrel
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "BarrelCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BarrelCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BarrelCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "BarrelCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Binding cuff 21 at length 1 places BindingCuffShortL. Unlike the
                                ' cuff-24 branch, no L gathers or forced L straight hem come with
                                ' it.
                                Case 21 'Binding
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "BindingCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BindingCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BindingCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "BindingCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' French cuff 2 at length 4 places FrenchCuffLongL after any L
                                ' straight hem and gathers.
                                Case 2 'French
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "FrenchCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FrenchCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FrenchCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "FrenchCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Mock French 14 keeps its own symbols on the L side too. For
                                ' example, length 2 places MockFrenchCuffElbowL.
                                Case 14 'Mock French
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "MockFrenchCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "MockFrenchCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "MockFrenchCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "MockFrenchCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Knit cuff 3 at length 1 places KnitCuffShortL.
                                Case 3 'Knit
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "KnitCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "KnitCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "KnitCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "KnitCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Western cuff 4 at length 3 places WesternCuffMedL. An
                                ' out-of-range length places nothing.
                                Case 4 'Western Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "WesternCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WesternCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "WesternCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "WesternCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Flounce cuff 5 at length 4 places FlounceCuffLongL.
                                Case 5 'Flounce Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "FlounceCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FlounceCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlounceCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "FlounceCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Offset cuff 6 does not suppress the L straight hem. For Peasant
                                ' with style 2 and seam 1 at length 2, the order is
                                ' StraightHemElbowL, then OffsetCuffElbowL.
                                Case 6 'Offset Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "OffsetCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "OffsetCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "OffsetCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "OffsetCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Roll Up 7 suppressed the L straight hem earlier. Its cuff, such
                                ' as RollUpCuffMedL at length 3, is still drawn.
                                Case 7 'Roll Up
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RollUpCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "RollUpCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "RollUpCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "RollUpCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Wing Cuff 9 at length 1 places WingCuffShortL. A Wing Tip hem
                                ' never reaches this Select.
                                Case 9 'Wing Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "WingCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "WingCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "WingCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Handkerchief cuff 10 at length 4 places HandkerchiefCuffLongL.
                                Case 10 'Handkerchief
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "HandkerchiefCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "HandkerchiefCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "HandkerchiefCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "HandkerchiefCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Both stand-out codes share one L drawing, and both withheld the
                                ' L straight hem earlier. For example, length 2 places only
                                ' StandOutCuffElbowL at this step.
                                Case 11, 22 'Stand Out
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "StandOutCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "StandOutCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StandOutCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StandOutCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Petal cuff 15 is separate from petal sleeve style 15. A Peasant
                                ' petal sleeve with petal cuff at length 3 places NoCuffMedL and
                                ' then PetalCuffMedL.
                                Case 15 'Petal Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "PetalCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "PetalCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PetalCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "PetalCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Rib cuff 8 at length 2 places RibCuffElbowL.
                                Case 8 'Rib
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RibCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "RibCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "RibCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "RibCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Ruffle cuff 16 at length 3 places RuffleCuffMedL.
                                Case 16 'Ruffle
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RuffleCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "RuffleCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "RuffleCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "RuffleCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Pleated cuff 18 at length 1 places PleatedCuffShortL.
                                Case 18 'Pleated
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "PleatedCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "PleatedCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PleatedCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "PleatedCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Tie cuff 17 is the last L case. Unlisted codes, including 0,
                                ' draw no L cuff.
                                Case 17 'Tie Cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "TieCuffShortL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "TieCuffElbowL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TieCuffMedL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "TieCuffLongL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select
        ' Every path that did not return at the Gathers-cuff branch ends here, after the R symbols
        ' and any L symbols have been placed.
        Exit Sub

    End Sub
End Module
