' Builds the front drawing of jumpsuit pants by placing named drawing symbols, all at the point
' dpP0, chosen from the numeric settings in udtStyle and the style name in udtStyleText.LStyle.
' The method first places a waist-side symbol. It then follows one branch per style name, which
' adds crotch, princess, panel, ruching, empire and length symbols; the length symbol depends on
' the pant length option and, at capri and full length, on the leg style. Next it adds the front
' crotch for the styles whose branch did not place it. It calls GetPantsHemlineDrawing for a fixed
' list of styles and GetPantsPocketDrawing for every style. Finally it clears the selection, shows
' the drawing and zooms to fit it.
Partial Module modDrawings
    ''' <summary>
    ''' Takes no parameters and returns nothing. It reads the style settings udtStyle and
    ''' udtStyleText and the placement point dpP0, and it writes SymbolName before each placement
    ''' and ReturnVal at the end; none of these is declared in this method. The style and the point
    ''' must be set before the call, because nothing here fills them in or checks them. A setting
    ''' value that matches no Case places no symbol for that step and raises no error, so an
    ''' unexpected value shows only as a missing piece in the drawing.
    ''' </summary>
    Friend Sub GetJumpsuitPantsDrawing()




        ' iLength drives every length select below. Across them, 1 goes with the symbols named for
        ' shorts, 2 with Bermuda, 3 with knee, 4 with capri, and 5 with the full-length trouser,
        ' ankle, panel pant and palazzo symbols. Any other value places no length symbol, except
        ' in the Tiered branch, whose Case Else catches it.
        iLength = udtStyle.PantLenOption
        ' The waist-side symbol is placed for every style, Briefs and Booty Shorts included,
        ' before any style branch runs. WaistFit 1, 2 and 3 pick the fitted, semi-fitted and
        ' unfitted side. A value outside 1 to 3 skips only this symbol; the rest of the drawing is
        ' still built.
        Select Case udtStyle.WaistFit
            Case 1
                'FIRM FIT WAIST
                SymbolName = "FittedLowerSide"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                'SEMI - FIT WAIST
                SymbolName = "SemiFittedLowerSide"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 3
                'UNFIT WAIST
                SymbolName = "UnfittedLowerSide"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select
        ' Dispatch is on the style name text, not on a number. Each Case adds its own set of
        ' symbols. A name that no Case matches, such as Pegged or Leggings, places nothing here
        ' and gets only the later crotch, hemline and pocket steps.
        Select Case udtStyleText.LStyle
            Case "Classic", "No Sideseam", "Stretch Yoke", "Chevron", "Puzzle", "Bike Pants"
                ' This group places the front crotch itself, first in its branch. That is why the
                ' later crotch select lists the same six names and skips them. A style added to
                ' this Case must also be added to that list, or it gets the crotch placed twice.
                SymbolName = "FrontCrotch"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Only CrotchCut 2 adds a trouser outline by length here. Any other CrotchCut
                ' value goes straight to the dart check below with no trouser symbol from this
                ' block.
                Select Case udtStyle.CrotchCut
                    Case 2
                        Select Case iLength
                            Case 1
                                ' Worked example for CrotchCut 2: Classic with WaistFit 1 and
                                ' length 1 has, at this point, placed FittedLowerSide, FrontCrotch
                                ' and TrousersShorts in that order.
                                SymbolName = "TrousersShorts"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersBermuda"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersKnee"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                ' At full length the trouser outline follows the leg style. Leg
                                ' styles 2 and 4 share the plain Trousers symbol, and 1, 3 and 5
                                ' get the slim, flared and boot-cut variants. A leg style outside
                                ' 1 to 5 places no full-length trouser symbol.
                                Select Case udtStyle.PantLegStyle
                                    Case 2, 4
                                        SymbolName = "Trousers"
                                        '"|...........................|..........Place Drawing Symbol By Name
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "TrouserSlim"
                                        '"|...........................|..........Place Drawing Symbol By Name
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrouserFlared"
                                        '"|...........................|..........Place Drawing Symbol By Name
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrouserBootCut"
                                        '"|...........................|..........Place Drawing Symbol By Name
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
                ' With ULength 0 and front darts set to 8, 9, 12 or 13, this group also gets the
                ' princess waist and the trouser outline by length, the same choice the Princess
                ' branch makes. Example: Classic with ULength 0, FDarts 12, CrotchCut 1 and length
                ' 2 places PrincessWaist and then TrousersBermuda. With FDarts 10, or with ULength
                ' 1, nothing from this block is placed.
                If udtStyle.ULength = 0 Then
                    Select Case udtStyle.FDarts
                        Case 8, 9, 12, 13
                            SymbolName = "PrincessWaist"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.ULength = 3 Then
                                SymbolName = "EmpirePrincess"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' The length choice repeats the CrotchCut 2 mapping above symbol for
                            ' symbol, and the Princess and 12 Gore branches use the same names. A
                            ' change to one of these mappings should be mirrored in the others to
                            ' keep the outlines consistent between styles.
                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4
                                            SymbolName = "Trousers"
                                            '"|...........................|..........Place Drawing Symbol By Name
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "TrouserSlim"
                                            '"|...........................|..........Place Drawing Symbol By Name
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TrouserFlared"
                                            '"|...........................|..........Place Drawing Symbol By Name
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5
                                            SymbolName = "TrouserBootCut"
                                            '"|...........................|..........Place Drawing Symbol By Name
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If

                ' The hem-shape overlay for this group is skipped when PantsHemline is 5 or 10;
                ' the Princess, 12 Gore and Side Panel branches skip it only for 5. Example: with
                ' PantsHemline 10, length 5 and leg style 3, Classic gets no FlaredAnkle, while
                ' Princess with the same values does.
                If udtStyle.PantsHemline <> 5 And udtStyle.PantsHemline <> 10 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' At capri and full length the overlay follows the leg style, using the
                        ' symbols named slim for 1, tapered for 2, flared for 3, straight for 4
                        ' and boot cut for 5. Lengths 1 to 3 use one overlay whatever the leg
                        ' style.
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            ' Example: length 5 with leg style 5 places BootCutAnkle. Leg style 0
                            ' or 6 matches no Case here, so no ankle overlay is placed.
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If


                ' Bike Pants keeps every symbol chosen above and adds one more on top, whatever
                ' the length or leg style.
                If udtStyleText.LStyle = "Bike Pants" Then
                    SymbolName = "BikePants"
                    '"|...........................|..........Place Drawing Symbol By Name
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Chevron adds a leg-style variant only for leg styles 1, 3 and 5. With 2 or 4 it
                ' gets no chevron symbol, only the symbols common to the group.
                If udtStyleText.LStyle = "Chevron" Then
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "ChevronSlim"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ChevronFlared"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "ChevronBootCut"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Puzzle adds its own piece only at capri and full length. At shorts, Bermuda and
                ' knee lengths it is drawn like the rest of the group.
                If udtStyleText.LStyle = "Puzzle" Then
                    Select Case iLength
                        Case 4
                            SymbolName = "PuzzleCapri"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "Puzzle"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            ' Princess places the princess waist on every call. In the Classic group the same
            ' symbol depends on ULength and FDarts.
            Case "Princess"
                SymbolName = "PrincessWaist"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' ULength 3 adds the empire line on top of the princess waist. Any other ULength
                ' value leaves only the waist symbol.
                If udtStyle.ULength = 3 Then
                    SymbolName = "EmpirePrincess"
                    '"|...........................|..........Place Drawing Symbol By Name
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' The trouser outline by length does not depend on CrotchCut here, unlike the
                ' Classic group, so Princess always gets one for lengths 1 to 4.
                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrousersBermuda"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrousersKnee"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TrousersCapri"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 2, 4
                                SymbolName = "Trousers"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "TrouserSlim"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrouserFlared"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "TrouserBootCut"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' Unlike the Classic group, PantsHemline 10 does not skip the overlay here; only 5
                ' does.
                If udtStyle.PantsHemline <> 5 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' 12 Gore and Ruched share one branch. Ruched differs only by the extra ruching
            ' symbols laid after the matching panel pieces. Both styles also keep the waist-side
            ' symbol placed at the top, so their waist carries a lower-side piece and a panel hip
            ' curve, both picked by the same WaistFit value.
            Case "12 Gore", "Ruched"
                SymbolName = "PrincessWaist"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Example: WaistFit 3 gives UnfittedLowerSide from the first select and
                ' UnfittedPanelHipCurve here. A WaistFit outside 1 to 3 places neither.
                Select Case udtStyle.WaistFit
                    Case 1
                        'FIRM FIT WAIST
                        SymbolName = "PanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        'SEMI - FIT WAIST
                        SymbolName = "SemiFittedPanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        'UNFIT WAIST
                        SymbolName = "UnfittedPanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
                ' For these styles the empire line is two symbols, the princess one and the
                ' side-panel one. Side Panel below places only the side-panel one.
                If udtStyle.ULength = 3 Then
                    SymbolName = "EmpirePrincess"
                    '"|...........................|..........Place Drawing Symbol By Name
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The second empire piece is placed right after the first, at the same point.
                    SymbolName = "EmpireSidePanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If


                ' The trouser outline by length uses the same mapping as the Princess branch. The
                ' panel pant pieces below are added after it, not in its place.
                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrousersBermuda"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrousersKnee"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TrousersCapri"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 2, 4
                                SymbolName = "Trousers"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "TrouserSlim"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrouserFlared"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "TrouserBootCut"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' Ruched gets ruching at the waist and, when ULength is 3, an empire ruching
                ' piece. Both come after the empire symbols above, so one ULength value controls
                ' both.
                If udtStyleText.LStyle = "Ruched" Then
                    SymbolName = "RuchingWaist"
                    '"|...........................|..........Place Drawing Symbol By Name
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.ULength = 3 Then
                        SymbolName = "EmpireRuching"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                End If
                ' The panel pant piece follows the length and, at capri and full length, leg style
                ' 1, 3 or 5. After each panel piece, Ruched adds the ruching piece named for the
                ' same length and cut. Example: Ruched with length 4 and leg style 2 places
                ' PanelPantCapri, then RuchingCapri.
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingShorts"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingBermuda"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        SymbolName = "PanelPantKnee"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingKnee"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriSlimCut"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 3
                                SymbolName = "PanelPantFlaredCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriFlared"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 5
                                SymbolName = "PanelPantBootCutCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriBootCut"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Case Else covers leg styles 2 and 4 and any value outside 1 to 5, so
                            ' length 4 always gets a capri panel piece here, plus its ruching for
                            ' Ruched.
                            Case Else
                                SymbolName = "PanelPantCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlim"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingSlim"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 3
                                SymbolName = "PanelPantFlared"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingFlared"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 5
                                SymbolName = "PanelPantBootCut"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingBootCut"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Same fallback as for capri. At full length, leg style 2, 4 or any
                            ' unmatched value takes the plain PanelPant, plus Ruching for Ruched.
                            Case Else
                                SymbolName = "PanelPant"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "Ruching"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
                ' The hem-overlay rules match the Princess branch: the overlay is skipped only for
                ' PantsHemline 5, and all five leg styles have a capri and an ankle symbol.
                If udtStyle.PantsHemline <> 5 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Tiered places one tiered piece and reads no leg style or hemline. Length 4 picks the
            ' capri piece. Every other length value, even one outside 1 to 5, picks the plain
            ' piece through Case Else.
            Case "Tiered"
                Select Case iLength
                    Case 4
                        SymbolName = "TieredCapri"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Tiered"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Palazzo uses the culottes pieces for lengths 1 to 4 and the palazzo piece at 5, with
            ' no leg-style or hem overlay. It is also left out of the hemline call below.
            Case "Palazzo"
                Select Case iLength
                    Case 1
                        SymbolName = "CulottesShorts"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CulottesBermuda"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CulottesKnee"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CulottesCapri"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Full length is the only case that uses the palazzo piece. A length outside 1
                    ' to 5 leaves this style with no length symbol at all.
                    Case 5
                        SymbolName = "Palazzo"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Side Panel is drawn like 12 Gore without the princess waist or trouser outline. It
            ' takes the panel hip curve by WaistFit and, for ULength 3, only the empire side-panel
            ' piece.
            Case "Side Panel"
                Select Case udtStyle.WaistFit
                    Case 1
                        'FIRM FIT WAIST
                        SymbolName = "PanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        'SEMI - FIT WAIST
                        SymbolName = "SemiFittedPanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        'UNFIT WAIST
                        SymbolName = "UnfittedPanelHipCurve"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
                If udtStyle.ULength = 3 Then
                    ' Only the side-panel empire piece is placed; EmpirePrincess is not placed for
                    ' this style.
                    SymbolName = "EmpireSidePanel"
                    '"|...........................|..........Place Drawing Symbol By Name
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If


                ' Only leg style 1 has its own side-panel piece. Every other leg style, including
                ' any value outside 1 to 5, uses the plain capri or full-length panel piece.
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelPantKnee"
                        '"|...........................|..........Place Drawing Symbol By Name
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPantCapri"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlim"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPant"
                                '"|...........................|..........Place Drawing Symbol By Name
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' At capri and full length, the hem overlay here is placed only for leg styles 1,
                ' 2 and 4; leg styles 3 and 5 get none from this block. As elsewhere, PantsHemline
                ' 5 skips the whole block.
                If udtStyle.PantsHemline <> 5 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            '"|...........................|..........Place Drawing Symbol By Name
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Example: Side Panel with length 4, leg style 3 and PantsHemline 1
                            ' places PanelPantCapri from the select above and no capri overlay
                            ' here.
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "TaperedAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightAnkle"
                                    '"|...........................|..........Place Drawing Symbol By Name
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Briefs and Booty Shorts place one piece. Length, leg style, ULength and hemline are
            ' not read for them, though the waist side at the top is still placed.
            Case "Briefs", "Booty Shorts"
                SymbolName = "Briefs"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select




        ' Every style except briefs and booty shorts gets the front crotch once. The styles of the
        ' first branch above already placed it, so this skips them too.
        Select Case udtStyleText.LStyle
            Case "Briefs", "Booty Shorts", "Classic", "No Sideseam", "Stretch Yoke", "Chevron", "Puzzle", "Bike Pants"
            ' This branch is reached by Princess, 12 Gore, Ruched, Tiered, Palazzo and Side Panel,
            ' and by any name the first select did not match, such as Pegged or Leggings. These
            ' styles get their crotch after their other pieces rather than first.
            Case Else

                SymbolName = "FrontCrotch"
                '"|...........................|..........Place Drawing Symbol By Name
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        Select Case udtStyleText.LStyle
            ' The hemline drawing runs only for the styles in this list; Tiered, Palazzo, Briefs
            ' and Booty Shorts skip it. Pegged and Leggings are listed here although the first
            ' select has no branch for them. Their drawing is the waist side, the front crotch,
            ' the hemline drawing and the pockets.
            Case "Classic", "Princess", "12 Gore", "Pegged", "Side Panel", "No Sideseam", "Stretch Yoke", "Bike Pants", "Puzzle", "Leggings", "Chevron", "Ruched"
                Call GetPantsHemlineDrawing()
        End Select
        ' Pockets are requested for every style, after all style pieces and the hemline drawing,
        ' so they come last in the placement order.
        Call GetPantsPocketDrawing()

        ' The selection is cleared only after every placement and before the drawing is shown. The
        ' result goes into ReturnVal and is not examined here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        ' Visible is set only after every symbol and the pockets are placed.
        gsDrawFrontCAD.Visible = True
        ' The zoom runs after the drawing is shown, so the view fits the finished set of pieces.
        gsDrawFrontCAD.ZoomAllTool()

    End Sub

End Module
