' Chooses one hemline drawing symbol for a pants garment and places it with PlaceDrawingSymbolBP
' at the point dpP0. GetPantsHemlineDrawing reads the style name from udtStyleText.LStyle and the
' hemline, length, leg-style and skort fields of udtStyle. For sweat and dojo pants it also reads
' iLength. It writes the chosen name into the module-level SymbolName and passes it straight on.
' The style name is tested in a fixed order: Palazzo first, then Sweat Pants or Dojo Pants, then
' Convertible, then the SkortPanel flag, and last a general branch for every other style. Each
' path places at most one symbol per call; a combination that no Case matches places nothing and
' leaves SymbolName unchanged.
Option Explicit On

Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.XtraRichEdit.API.Native

Partial Module modDrawings

    ''' <summary>
    ''' Runs a decision tree over the current style settings and ends in zero or one
    ''' PlaceDrawingSymbolBP call. It takes no arguments and returns nothing, so udtStyle,
    ''' udtStyleText, iLength and dpP0 must already hold the garment's values when it is called.
    ''' Example: a style that is none of the named ones, with SkortPanel False, PantsHemline 4,
    ''' PantLenOption 5 and PantLegStyle 2, walks to the general branch, then the flounce case, then
    ''' the ankle case, and places TaperedFlounce.
    ''' </summary>
    Friend Sub GetPantsHemlineDrawing()
        Dim Style As String

        ' The style name is copied once into a local, so every later test compares against the
        ' same value. The tests below are exact string matches, so a name that differs in spelling
        ' or spacing falls through to the Convertible, skort or general branches.
        Style = udtStyleText.LStyle

        ' Palazzo is handled before every other test and ends with Exit Sub. The SkortPanel flag
        ' and the Convertible checks are therefore never consulted for a palazzo, even when they
        ' are set.
        If Style = "Palazzo" Then
            ' Only hemline codes 3 and 6 have palazzo drawings. Any other hemline value leaves
            ' this Select without a match, and the Exit Sub below returns with nothing placed.
            Select Case udtStyle.PantsHemline
                Case 3
                    ' PantLenOption picks the length variant from 1 through 5, in the order
                    ' shorts, Bermuda, knee, capri, ankle, as the symbol suffixes show. Values
                    ' outside 1..5 place nothing. The same 1..5 suffix order is used by every
                    ' length-keyed Select in this routine.
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesGodetsShorts"
                            ' Every placement in this routine uses the same anchor point dpP0;
                            ' only the symbol name varies between branches.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesGodetsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesGodetsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesGodetsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesGodetsAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Uses the same length mapping as hemline 3, but with the ruffle symbol family;
                ' for example, PantLenOption 4 gives CulottesRuffleCapri.
                Case 6
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesRuffleShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesRuffleBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesRuffleKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesRuffleCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesRuffleAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Returning here keeps the later style tests from placing a second hemline symbol for
            ' the same garment.
            Exit Sub
        End If

        ' This Select on the style name groups the two knit pants styles. For any other name no
        ' Case matches, so execution skips the Exit Sub inside the Case and continues at the
        ' Convertible test.
        Select Case Style
            Case "Sweat Pants", "Dojo Pants"
                ' Hemline codes 8 and 2 get their own sweat-pants symbols. Every other code,
                ' including 0, falls to Case Else and gets a plain hem.
                Select Case udtStyle.PantsHemline
                    ' Example: Dojo Pants with hemline 8 and iLength 1 places
                    ' SweatPantsRibbingShorts, because both styles share the sweat-pants symbols.
                    Case 8
                        ' These two hemline cases take the length from iLength rather than
                        ' udtStyle.PantLenOption, so iLength must hold the 1..5 length code before
                        ' this runs. If the two values disagree, iLength wins here, while the Case
                        ' Else branch below uses PantLenOption. Example: hemline 2 with iLength 3
                        ' places SweatPantsBandKnee whatever PantLenOption holds.
                        Select Case iLength
                            Case 1
                                SymbolName = "SweatPantsRibbingShorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SweatPantsRibbingBermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SweatPantsRibbingKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SweatPantsRibbingCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SweatPantsRibbingAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The band hemline uses the same iLength-to-suffix mapping as the ribbing case
                    ' above.
                    Case 2
                        Select Case iLength
                            Case 1
                                SymbolName = "SweatPantsBandShorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SweatPantsBandBermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SweatPantsBandKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SweatPantsBandCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SweatPantsBandAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' The plain hem names ShortsHem through StraightHemAnkle are shared with
                        ' the skort branch and the general branch, so renaming one changes the
                        ' drawing in all three places.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                SymbolName = "ShortsHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BermudaHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KneeHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "StraightHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
                ' This Exit Sub sits inside the sweat/dojo Case, so it ends the call only for
                ' those two names. It runs even when no symbol matched.
                Exit Sub
        End Select

        ' Convertible is tested before SkortPanel, so a convertible garment with the skort flag
        ' set still takes this branch and the skort drawings are skipped.
        If Style = "Convertible" Then
            ' Convertible drawings ignore PantLenOption entirely. Each hemline has a single symbol
            ' per leg style, and every name ends in R. Hemline codes 2, 3, 4, 6, 7 and 8 have
            ' their own families; 0, 1, 5 and any other code go to Case Else and use the
            ' convertible hem symbols.
            Select Case udtStyle.PantsHemline
                Case 2
                    ' Only leg styles 1, 2 and 4 are drawn for convertibles, mapped to the Slim,
                    ' Tapered and Straight prefixes. Leg styles 3 and 5 place nothing in any
                    ' convertible case.
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 7
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 8
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Example: hemline 0 with PantLegStyle 4 lands here and places
                ' StraightConvertibleHem. Hemline 5 with PantLegStyle 3 also lands here but
                ' matches no leg style, so no symbol is placed.
                Case Else
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "SlimConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        ElseIf udtStyle.SkortPanel Then
            ' Skort-panel garments that are not Palazzo, sweat, dojo or Convertible choose by
            ' hemline and PantLenOption only; PantLegStyle is not read in this branch. Hemline
            ' codes 1, 2 and 5 have no case here, so stirrup, band or cuff settings on a skort
            ' place nothing.
            Select Case udtStyle.PantsHemline
                ' The plain hem uses the same mapping as the sweat-pants Case Else and, for
                ' lengths 1..3, the general branch.
                Case 0
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "ShortsHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BermudaHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KneeHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightHemCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightHemAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' At length 5 the godet, flounce and ruffle families here use the same name that
                ' the general branch gives leg style 4 at ankle length. For example,
                ' StraightGodetAnkle appears both here and under general hemline 3, length 5, leg
                ' style 4.
                Case 3
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "GodetShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "GodetBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "GodetKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "GodetCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightGodetAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' FlounceShorts, FlounceBermuda and FlounceKnee are also used by the general
                ' branch, but FlounceCapri appears only here; the general branch splits capri by
                ' leg style.
                Case 4
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "FlounceShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlounceBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FlounceKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "FlounceCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightFlounce"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The capri name StraightRufflesCapri matches the general branch's leg style 4
                ' capri, so a skort at capri length draws the straight-leg ruffle.
                Case 6
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "RufflesShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RufflesBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RufflesKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightRufflesCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightRuffles"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' HandkerchiefStraightCapri and StraightHandkerchief appear only in this branch.
                ' The general branch uses StraightHandkerchiefCapri and StraightHandkerchiefAnkle,
                ' so edits to one set of names do not carry over to the other.
                Case 7
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "HandkerchiefShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HandkerchiefBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "HandkerchiefStraightCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightHandkerchief"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' RibbingCapri and StraightRibbing appear only here. The general branch uses
                ' leg-style-prefixed ribbing names, and sweat pants use SweatPants-prefixed ones.
                Case 8
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "RibbingShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RibbingBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RibbingKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RibbingCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "StraightRibbing"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else
            ' This is the general branch for every style that reached this point without being
            ' Convertible or having SkortPanel set. The hemline code chooses the family. Lengths
            ' 1..3 get one symbol per family, while capri (4) and ankle (5) also depend on
            ' PantLegStyle. The Cases are not in numeric order, but each tests one distinct value,
            ' so the order has no effect.
            Select Case udtStyle.PantsHemline
                Case 0
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "ShortsHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BermudaHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KneeHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Only the plain hem at capri and ankle length covers all five leg
                            ' styles, including 3 (Flared) and 5 (BootCut). Every other leg-style
                            ' split in this branch knows only 1, 2 and 4, so flared or boot-cut
                            ' legs with a decorated hem place nothing at those lengths.
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedHemCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimHemCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredHemCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutHemCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Example: PantLenOption 5 with PantLegStyle 5 gives BootCutHemAnkle.
                        ' PantLenOption 5 with PantLegStyle 0 matches no Case, and nothing is
                        ' placed.
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedHemAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimHemAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredHemAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutHemAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The stirrup hemline reads only PantLegStyle, so the length setting has no effect
                ' here. Only leg styles 1 (Slim) and 2 (Tapered) have a stirrup drawing.
                Case 1
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            SymbolName = "TaperedStirrups"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SlimStirrups"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Cuffs are the only decorated family whose capri symbol does not depend on leg
                ' style. Lengths 1..4 each map to a single name, and only the ankle length splits
                ' by leg style.
                Case 5
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CuffsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CuffsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CuffsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CuffsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Ankle cuffs are drawn for leg styles 2, 1 and 4 only; leg styles 3 and 5
                        ' place nothing.
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedCuffsAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCuffsAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCuffsAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Ruffles follow the pattern shared by the remaining families: one name each for
                ' lengths 1..3, then capri and ankle split into Tapered (2), Slim (1) and Straight
                ' (4). Example: length 4 with leg style 1 places SlimRufflesCapri.
                Case 6
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "RufflesShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RufflesBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RufflesKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedRufflesCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimRufflesCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightRufflesCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedRuffles"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimRuffles"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightRuffles"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The flounce ankle name for leg style 4, StraightFlounce, is the same name a
                ' skort with hemline 4 and length 5 receives.
                Case 4
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "FlounceShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlounceBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FlounceKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedFlounceCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimFlounceCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightFlounceCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedFlounce"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimFlounce"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightFlounce"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The band names here have no prefix, unlike the SweatPantsBand names and the
                ' convertible BandAnkleR names. The same hemline code 2 therefore draws different
                ' symbols depending on which style branch was taken.
                Case 2
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "BandShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BandBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BandKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedBandCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimBandCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightBandCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedBandAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimBandAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightBandAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Godet ankle with leg style 4 yields StraightGodetAnkle, the same symbol a skort
                ' with hemline 3 and length 5 receives.
                Case 3
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "GodetShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "GodetBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "GodetKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedGodetCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimGodetCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightGodetCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedGodetAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimGodetAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightGodetAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Handkerchief capri and ankle names here carry the leg-style prefix first, for
                ' example TaperedHandkerchiefCapri for length 4 and leg style 2.
                Case 7
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "HandkerchiefShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HandkerchiefBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedHandkerchiefCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimHandkerchiefCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHandkerchiefCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedHandkerchiefAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimHandkerchiefAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHandkerchiefAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The ribbing names here have neither the SweatPants prefix nor the convertible R
                ' suffix, so hemline code 8 has three separate symbol sets across the branches.
                Case 8
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "RibbingShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RibbingBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RibbingKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedRibbingCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimRibbingCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightRibbingCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Example: hemline 8, PantLenOption 5 and PantLegStyle 4 place
                        ' StraightRibbingAnkle. The same hemline and length on a skort would have
                        ' placed StraightRibbing instead.
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedRibbingAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimRibbingAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightRibbingAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

    End Sub

End Module
