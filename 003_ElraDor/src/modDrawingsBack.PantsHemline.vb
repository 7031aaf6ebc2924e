' Chooses and places the back-view hemline drawing for a pants style by turning shared style state
' into one symbol name. GetPantsBackHemlineDrawing reads the style name in udtStyleText.LStyle and
' the hemline code in udtStyle.PantsHemline. Depending on the branch, it then reads the length
' code udtStyle.PantLenOption, the leg-style code udtStyle.PantLegStyle or the variable iLength.
' Every leaf writes the chosen name into the shared SymbolName and hands it to
' PlaceBackDrawingSymbolBP with the same anchor point dpP0, so all hemline symbols are placed
' relative to one point. None of these values is passed in, so all must be set before the call. A
' combination that no case matches places nothing and leaves SymbolName as it was.
Partial Module modDrawingsBack

#Region "Pants Hemline Drawings"
    ''' <summary>
    ''' Runs at most one PlaceBackDrawingSymbolBP call per invocation. The style branches exclude
    ''' each other, and within each Select Case only the first matching Case runs, so two hemline
    ''' symbols are never placed together. The method returns nothing and raises no error of its own
    ''' when nothing matches. The only visible trace of a match is SymbolName, which keeps its
    ''' previous value when no case applied.
    ''' </summary>
    Friend Sub GetPantsBackHemlineDrawing()

        ' Palazzo is tested first, then the sweat and dojo pair, then Convertible. Each test is a
        ' plain equality against a literal style name, so an LStyle value that matches none of
        ' them is handled by the final Else branch with the general hemline table.
        If udtStyleText.LStyle = "Palazzo" Then

            ' Palazzo draws only two hemline finishes, godets (3) and ruffle (6). Every other
            ' PantsHemline value, including 0 for no hemline, falls out of this Select with no
            ' symbol placed.
            Select Case udtStyle.PantsHemline
                ' Case values are numeric hemline codes, and the trailing comments give their
                ' meaning. The same code means the same finish in every style branch, for example
                ' 3 for godets and 6 for ruffle.
                Case 3 'Hemline Godets
                    ' Palazzo symbols are chosen by length alone. PantLegStyle is not consulted,
                    ' so every leg style yields the same symbol for a given length, and a length
                    ' outside 1 to 5 places nothing.
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            ' The Palazzo names carry a Culottes prefix, so the same hemline and
                            ' length give a different symbol than in the final branch. For
                            ' example, hemline 3 with length 1 gives CulottesGodetsShorts here but
                            ' GodetShorts in the general table.
                            SymbolName = "CulottesGodetsShorts"
                            ' Every placement in the method passes the same dpP0 anchor; only the
                            ' symbol name varies between cases.
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "CulottesGodetsBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "CulottesGodetsKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "CulottesGodetsCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            SymbolName = "CulottesGodetsAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Worked example: Palazzo with PantsHemline 6 and PantLenOption 4 reaches this
                ' inner Select and yields CulottesRuffleCapri. The singular Ruffle here differs
                ' from the Ruffles spelling the general table uses, so the literals of the two
                ' branches are not interchangeable.
                Case 6 'Hemline Ruffle
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "CulottesRuffleShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "CulottesRuffleBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "CulottesRuffleKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "CulottesRuffleCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            SymbolName = "CulottesRuffleAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            'Pant Limb = Sweat Pants the Primary Block Must Have the Rising Band
        ElseIf udtStyleText.LStyle = "Sweat Pants" OrElse udtStyleText.LStyle = "Dojo Pants" Then

            ' Sweat Pants and Dojo Pants share one table. Ribbing (8) and band (2) get their own
            ' SweatPants symbols, and every other hemline value, whatever its number, is drawn as
            ' a plain hem.
            Select Case udtStyle.PantsHemline
                ' Ribbing and band select on iLength rather than udtStyle.PantLenOption. For these
                ' two hemlines the placed symbol therefore follows whatever iLength holds when the
                ' method runs, and it must already be a value from 1 to 5 or nothing is drawn.
                Case 8 'Hemline Ribbing
                    'Display Leg Ribbing from Tables
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "SweatPantsRibbingShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "SweatPantsRibbingBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "SweatPantsRibbingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "SweatPantsRibbingCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            SymbolName = "SweatPantsRibbingAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Band mirrors the ribbing case above and is also keyed by iLength, changing only
                ' the middle word of the name. For example, iLength 3 gives SweatPantsBandKnee.
                Case 2 'Hemline Band
                    'Display Leg Band from Tables
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "SweatPantsBandShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "SweatPantsBandBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "SweatPantsBandKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "SweatPantsBandCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            SymbolName = "SweatPantsBandAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Case Else catches every remaining hemline, such as 0, 3 (godets) or 6 (ruffle).
                ' A sweat or dojo pant with a godet hemline therefore still gets a plain hem
                ' symbol rather than a godet one.
                Case Else
                    ' Unlike the ribbing and band cases above, this fallback reads PantLenOption,
                    ' not iLength, to pick the length.
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "ShortsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "BermudaHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "KneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            ' Capri and ankle always use the straight-leg plain hem here because
                            ' PantLegStyle is not read. A tapered sweat pant at ankle length (5)
                            ' still gets StraightHemAnkle.
                            SymbolName = "StraightHemCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            SymbolName = "StraightHemAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        ElseIf udtStyleText.LStyle = "Convertible" Then

            ' Convertible symbols all end in AnkleL and are picked by leg style only.
            ' PantLenOption and iLength are not read anywhere in this branch, so the chosen length
            ' has no effect on the back hemline drawn.
            Select Case udtStyle.PantsHemline
                Case 2 'Hemline Band
                    'Use Leg Dims from Tables
                    Select Case udtStyle.PantLegStyle
                        ' Every Convertible case matches only leg styles 1 (Slim), 2 (Tapered) and
                        ' 4 (Straight). Codes 3 and 5, which the general table labels Flared and
                        ' Boot Cut, place nothing for a convertible, whatever the hemline.
                        Case 1 'Slim
                            SymbolName = "SlimBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Godets, flounce, ruffle, handkerchief and ribbing follow the same pattern as
                ' band: the hemline picks the middle word of the name and the leg style picks the
                ' prefix. For example, hemline 3 with leg style 2 gives TaperedGodetsAnkleL.
                Case 3 'Hemline Godets
                    'Use Leg Dims from Tables
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimGodetsAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedGodetsAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightGodetsAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Code 4 selects the flounce finish, built with the same Slim, Tapered or Straight
                ' prefix and the AnkleL suffix as its neighbours.
                Case 4 'Heline Flounce
                    'Use Leg Dims from Tables
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimFlounceAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedFlounceAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightFlounceAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6 'Hemline Ruffle
                    'Use Leg Dims from Tables
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimRuffleAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedRuffleAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightRuffleAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Handkerchief (7) selects exactly as the other convertible finishes do, by leg
                ' style alone. Only the middle word of the symbol name differs.
                Case 7 'Hemline Handkerchief
                    'Use Limb Dims For Styling
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimHandkerchiefAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedHandkerchiefAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightHandkerchiefAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Ribbing for a convertible is still drawn with the AnkleL suffix whatever
                ' PantLenOption holds. This differs from the sweat-pants ribbing, which varies by
                ' length.
                Case 8 'Hemline Ribbing
                    'Must Have the Rising Band to Make Comfortable Getting the Pants on and Off
                    'Disaply Leg Ribbing from Table
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Case Else covers hemline 0 and every code without its own case here, including 1
                ' (stirrups) and 5 (cuffs). Those therefore draw the plain ConvertibleBackHem for
                ' the matched leg style rather than a stirrup or cuff symbol.
                Case Else
                    Select Case udtStyle.PantLegStyle
                        Case 1 'Slim
                            SymbolName = "SlimConvertibleBackHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedConvertibleBackHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightConvertibleBackHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else

            ' The general table serves every other style. Shorts, Bermuda and knee lengths use one
            ' symbol per hemline whatever the leg, while capri and ankle add a nested Select on
            ' PantLegStyle. There is no Case Else, so a PantsHemline outside 0 to 8 places
            ' nothing.
            Select Case udtStyle.PantsHemline
                Case 0 'No Hemline
                    ' With no hemline, the three shorter lengths get the same plain hem names as
                    ' the sweat-pants fallback: ShortsHem, BermudaHem and KneeHem.
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "ShortsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "BermudaHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "KneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            ' Only the no-hemline case accepts all five leg styles at capri and
                            ' ankle length, adding Flared (3) and Boot Cut (5); the decorated
                            ' hemlines below match only 1, 2 and 4. The order of the Case lines
                            ' inside each nested Select has no effect, since each value matches a
                            ' single case.
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedHemCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimHemCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Flared
                                    SymbolName = "FlaredHemCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Boot Cut
                                    SymbolName = "BootCutHemCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    ' StraightHemCapri is also the name the sweat-pants fallback
                                    ' uses for every capri, so both paths place an identical
                                    ' symbol for a straight capri.
                                    SymbolName = "StraightHemCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Example: a style outside the three named ones with PantsHemline 0,
                        ' PantLenOption 5 and PantLegStyle 5 reaches this Select and yields
                        ' BootCutHemAnkle.
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedHemAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimHemAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Flared
                                    SymbolName = "FlaredHemAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Boot Cut
                                    SymbolName = "BootCutHemAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightHemAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Stirrups are chosen by leg style alone, with no length check, and only Slim (1)
                ' and Tapered (2) are matched. A straight, flared or boot-cut leg with stirrups
                ' places nothing. The same stirrup symbol is placed whatever PantLenOption holds.
                Case 1 'Hemline Stirrups
                    Select Case udtStyle.PantLegStyle
                        Case 2 'Tapered
                            SymbolName = "TaperedStirrups"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 1 'Slim
                            SymbolName = "SlimStirrups"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Cuffs vary by leg style only at ankle length. Capri cuffs use the single
                ' CuffsCapri name, unlike the other decorated hemlines below, which split capri by
                ' leg style too.
                Case 5 'Hemline Cuffs
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "CuffsShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "CuffsBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "CuffsKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "CuffsCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle
                            ' Ankle cuffs match Slim, Tapered and Straight only; any other leg
                            ' style leaves the cuff undrawn.
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedCuffsAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimCuffsAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightCuffsAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Ruffle, flounce, band, godets, handkerchief and ribbing below share one shape.
                ' Lengths 1 to 3 use fixed names, while lengths 4 and 5 add a Slim, Tapered or
                ' Straight prefix chosen from PantLegStyle.
                Case 6 'Hemline Ruffle
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "RufflesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "RufflesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "RufflesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedRufflesCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimRufflesCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightRufflesCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Ankle ruffle names have no length suffix. Leg style 1 at length 5 gives
                        ' SlimRuffles, while the same leg at length 4 gives SlimRufflesCapri.
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedRuffles"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimRuffles"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightRuffles"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Flounce ankle names likewise drop the length suffix. For example, leg style 2 at
                ' length 5 gives TaperedFlounce, while length 4 gives TaperedFlounceCapri.
                Case 4 'Hemline Flounce
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "FlounceShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "FlounceBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "FlounceKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedFlounceCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimFlounceCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightFlounceCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedFlounce"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimFlounce"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightFlounce"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Band keeps the Ankle suffix at full length, so leg style 4 at length 5 gives
                ' StraightBandAnkle. These names differ from the AnkleL family the Convertible
                ' branch places for the same hemline and leg.
                Case 2 'Hemline Band
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "BandShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "BandBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "BandKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedBandCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimBandCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightBandCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedBandAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimBandAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightBandAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Godet names here use the singular Godet, unlike the Godets spelling in the
                ' Palazzo and Convertible branches. For example, hemline 3 with length 4 and leg
                ' style 1 gives SlimGodetCapri.
                Case 3 'Hemline Godets
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "GodetShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "GodetBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "GodetKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedGodetCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimGodetCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightGodetCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedGodetAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimGodetAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightGodetAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Handkerchief follows the same length and leg-style split. For example, length 2
                ' gives HandkerchiefBermuda whatever the leg style, while length 5 with leg style
                ' 4 gives StraightHandkerchiefAnkle.
                Case 7 'Hemline Handkerchief
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "HandkerchiefShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "HandkerchiefBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "HandkerchiefKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedHandkerchiefCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimHandkerchiefCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightHandkerchiefCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedHandkerchiefAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimHandkerchiefAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightHandkerchiefAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Ribbing in the general table reads PantLenOption, whereas the sweat-pants
                ' ribbing reads iLength. The same garment length can therefore reach the two
                ' tables through different variables.
                Case 8 'Hemline Ribbing
                    Select Case udtStyle.PantLenOption
                        Case 1 'Shorts
                            SymbolName = "RibbingShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "RibbingBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "RibbingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedRibbingCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimRibbingCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Straight
                                    SymbolName = "StraightRibbingCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' As in every decorated case of this table, a leg style of 3 or 5 at capri
                        ' or ankle length matches no case, so the ribbing is not drawn.
                        Case 5 'Ankle
                            Select Case udtStyle.PantLegStyle
                                Case 2 'Tapered
                                    SymbolName = "TaperedRibbingAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "SlimRibbingAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Stright
                                    SymbolName = "StraightRibbingAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select

        End If

    End Sub
#End Region

End Module
