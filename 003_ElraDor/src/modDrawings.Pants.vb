Partial Module modDrawings


    ''' <summary>
    ''' Rebuilds the front sketch from scratch using udtStyle and udtStyleText, then draws the back.
    ''' Every symbol is placed at the single point dpP0, so each symbol's own geometry sets where it
    ''' appears; this method only decides which symbols are placed and in what order. SymbolName,
    ''' iLength and ReturnVal are shared variables that are overwritten here.
    ''' </summary>
    Friend Sub GetPantsDrawing()

        ' PantLenOption is copied once so the pant branches can read iLength. Values 1 to 5 select
        ' the Shorts, Bermuda, Knee, Capri and Ankle symbol variants. The skort branch reads
        ' PantLenOption directly, which holds the same value here.
        iLength = udtStyle.PantLenOption

        ' The front control stays hidden from here until every front symbol, hemline, waist symbol
        ' and pocket has been placed.
        CType(gsDrawFrontCAD, Control).Visible = False

        ' Clearing first means no symbols from a previous style carry over; everything below only
        ' adds to the drawing.
        gsDrawFrontCAD.ClearDrawing()
        ' A skort panel ignores LStyle in this block. It gets FittedLowerSide plus one wrap
        ' symbol, and none of the crotch symbols that the pant styles place.
        If udtStyle.SkortPanel = True Then
            ' Each placement in this method is the same two steps: SymbolName is assigned, then
            ' passed with dpP0 to PlaceDrawingSymbolBP. Every call has its own assignment just
            ' before it, so no placement depends on a name left over from an earlier step. A new
            ' symbol can be added at any point by copying the pair, and the order of pairs is the
            ' order in which symbols are placed.
            SymbolName = "FittedLowerSide"
            PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' A SkirtWrapShape not listed, or a PantLenOption outside 1 to 5, leaves the skort
            ' with only FittedLowerSide.
            Select Case udtStyleText.SkirtWrapShape
                ' Each wrap shape chooses among five symbols named Skort, then the shape word,
                ' then the length word. For example, SkirtWrapShape "Rounded" with PantLenOption 4
                ' places SkortRoundedCapri. The names are written out in full in each case, so
                ' renaming a symbol family means editing every case that spells it.
                Case "Straight"
                    ' Inside a shape only the length value picks the variant. With PantLenOption 5
                    ' and shape "Straight", the skort gets SkortStraightAnkle after
                    ' FittedLowerSide and nothing else from this branch.
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortStraightShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortStraightBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortStraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortStraightCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortStraightAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' This shape and each one after it repeat the same five-length ladder, changing
                ' only the shape word. Adding a sixth length would need a new case in all six
                ' shape blocks, and also in every pant block that reads iLength.
                Case "Diagonal"
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortDiagonalShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortDiagonalBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortDiagonalKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortDiagonalCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortDiagonalAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Worked case: a skort with SkirtWrapShape "Rounded" and PantLenOption 1 places
                ' FittedLowerSide and then SkortRoundedShorts. The shape is tested first, so the
                ' length value is never read for a shape that has no case.
                Case "Rounded"
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortRoundedShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortRoundedBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortRoundedKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortRoundedCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortRoundedAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The shape text must equal one of these six labels exactly as the module compares
                ' strings, so a shape spelled differently from them places no wrap symbol.
                Case "Scalloped"
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortScallopedShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortScallopedBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortScallopedKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortScallopedCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortScallopedAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Curved"
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortCurvedShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortCurvedBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortCurvedKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortCurvedCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortCurvedAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Petal closes the shape list. Whatever the shape and length, this branch places
                ' at most two front symbols: FittedLowerSide and a single wrap symbol.
                Case "Petal"
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "SkortPetalShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SkortPetalBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SkortPetalKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SkortPetalCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SkortPetalAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        Else

            ' An LStyle with no case here, such as "Convertible", "Gored" or "Tap Pants", places
            ' nothing in this block. Those styles get only what the hemline, waist and pocket
            ' steps add.
            Select Case udtStyleText.LStyle
                ' Side Placket takes the shared side and crotch base but no trouser overlay,
                ' because CrotchCut is not read anywhere in this case. Its leg outline comes only
                ' from the length select below.
                Case Is = "Side Placket"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Side Placket places the length outline whatever PantsHemline is. At capri
                    ' and ankle it uses the straight outline whatever PantLegStyle is.
                    Select Case iLength
                        ' Example: iLength 2 places Bermuda after the three base symbols. A value
                        ' outside 1 to 5, such as 0, places no length outline, so the front then
                        ' holds only the base plus whatever the hemline, waist and pocket steps
                        ' add.
                        Case Is = 1
                            SymbolName = "Shorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "Bermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "Knee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            ' StraightCapri here is the same symbol the Classic group places for
                            ' PantLegStyle 4 at capri length, so any change to that symbol shows
                            ' in both styles.
                            SymbolName = "StraightCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "StraightAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' These styles share the side, crotch and front-crotch base. What differs between
                ' them comes from CrotchCut, PantsHemline and the style-specific extras at the end
                ' of this case.
                Case Is = "Classic", "Jeans", "No Sideseam", "Stretch Yoke", "Chevron", "Puzzle", "Bike Pants", "Yoked", "Boyfriend", "No Ss Boyfriend"
                    ' The base of FittedLowerSide, PantCrotch and FrontCrotch is written out again
                    ' in most style cases rather than shared, so a change to that base has to be
                    ' repeated in every case that places it.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' This trouser overlay is added on top of the length outline below, not
                    ' instead of it. With CrotchCut 2 and PantsHemline other than 5, both are
                    ' placed.
                    If udtStyle.CrotchCut = 2 Then
                        ' Lengths 1 to 4 choose the overlay from iLength alone. For example,
                        ' iLength 4 gives TrousersCapri whatever PantLegStyle is, while the length
                        ' outline below still reads PantLegStyle at the same length.
                        Select Case iLength
                            Case Is = 1
                                SymbolName = "TrousersShorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "TrousersBermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "TrousersKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                SymbolName = "TrousersCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5
                                ' PantLegStyle 2 and 4 share the plain Trousers symbol. A value
                                ' outside 1 to 5 places no trouser overlay at ankle length; the
                                ' shorter lengths ignore leg style.
                                Select Case udtStyle.PantLegStyle
                                    ' Worked case: CrotchCut 2, iLength 5, PantLegStyle 4 and
                                    ' PantsHemline 0 place Trousers here and then StraightAnkle in
                                    ' the length step below, so two leg symbols end up together at
                                    ' dpP0.
                                    Case Is = 2, 4
                                        SymbolName = "Trousers"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "TrouserSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "TrouserFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "TrouserBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                    ' PantsHemline 5 suppresses only this plain length outline. The base symbols,
                    ' the trouser overlay and the style extras below are still placed.
                    If udtStyle.PantsHemline <> 5 Then
                        ' Lengths 1 to 3 each map to a single outline and ignore PantLegStyle;
                        ' only capri and ankle branch on leg style.
                        Select Case iLength
                            Case Is = 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                ' At capri length PantLegStyle picks the outline, and a value
                                ' outside 1 to 5 places none.
                                Select Case udtStyle.PantLegStyle
                                    ' The cases are not in numeric order, but each PantLegStyle
                                    ' value matches exactly one case, so their order does not
                                    ' change which symbol is chosen.
                                    Case Is = 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' StraightCapri is also the fixed capri outline for Side
                                    ' Placket, and for Sweat Pants and Dojo Pants at PantsHemline
                                    ' 0, so editing that symbol changes those fronts as well.
                                    Case Is = 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                ' At ankle length, leg styles 1 to 5 map to the Slim, Tapered,
                                ' Flared, Straight and BootCut outlines. For example, PantLegStyle
                                ' 3 places FlaredAnkle, and a value outside 1 to 5 places none.
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        ' StraightAnkle is shared in the same way with Side
                                        ' Placket and with the sweat and dojo styles at ankle
                                        ' length.
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                    ' The extras that follow test LStyle again because the enclosing case accepts
                    ' ten styles. Each test can be true for only one of them, so at most one of
                    ' the Yoked, Bike Pants, Chevron and Puzzle blocks runs.
                    If udtStyleText.LStyle = "Yoked" Then
                        ' This is placed whatever LWaist is, so with LWaist 7 the waist step
                        ' places FacingWaist again.
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' YokedWaist follows FacingWaist, and both are placed before the hemline
                        ' and waist steps, so any waist symbol chosen later by LWaist is placed
                        ' after them.
                        SymbolName = "YokedWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Only LClosure 6 adds a symbol here. The empty Case Is <> 6 means every
                        ' other closure draws nothing.
                        Select Case udtStyle.LClosure
                            Case Is <> 6
                            Case Is = 6
                                ' For Yoked with LClosure 6, the waist step adds SideZipper again
                                ' when LWaist is 2, 3, 5, 6 or 7, so the symbol is placed twice at
                                ' dpP0. At LWaist 1 Yoked is skipped by the waist step and it is
                                ' placed once.
                                SymbolName = "SideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                    ' BikePants is added after the plain length outline with no check on length or
                    ' leg style, so it is placed at every PantLenOption, including values outside
                    ' 1 to 5.
                    If udtStyleText.LStyle = "Bike Pants" Then
                        SymbolName = "BikePants"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Chevron adds an overlay only for PantLegStyle 1, 3 and 5; styles 2 and 4 get
                    ' none.
                    If udtStyleText.LStyle = "Chevron" Then
                        ' Example: Chevron with PantLegStyle 3 places ChevronFlared in addition to
                        ' the leg-style outline above, unless PantsHemline 5 left that outline
                        ' out, and in addition to any trouser overlay from CrotchCut 2.
                        Select Case udtStyle.PantLegStyle
                            Case Is = 1
                                SymbolName = "ChevronSlim"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "ChevronFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5
                                SymbolName = "ChevronBootCut"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If


                    ' Puzzle adds its symbol only at lengths 4 and 5.
                    If udtStyleText.LStyle = "Puzzle" Then
                        ' At lengths 1 to 3 Puzzle places exactly the same symbols as Classic,
                        ' because this block adds nothing there. At capri length PuzzleCapri is
                        ' placed alongside the leg-style capri outline from above.
                        Select Case iLength
                            Case Is = 4
                                SymbolName = "PuzzleCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Is = 5
                                ' At ankle length the symbol is the bare name Puzzle, the same
                                ' pattern that Leggings, PegTop and Culottes use for their
                                ' full-length symbols.
                                SymbolName = "Puzzle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' Unlike the Classic group, the trouser overlay here does not depend on CrotchCut.
                ' Princess also adds PrincessWaist.
                Case Is = "Princess"

                    ' Princess places PrincessWaist between PantCrotch and FrontCrotch. Every
                    ' symbol goes to dpP0, so this order changes only the order of placement, not
                    ' where any symbol appears.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' PrincessWaist is also placed by 12 Gore and Ruched, so a change to that
                    ' symbol reaches all three styles.
                    SymbolName = "PrincessWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Example: iLength 5 with PantLegStyle 1 places TrouserSlim here and, when
                    ' PantsHemline is not 5, SlimAnkle in the block below, so at these settings
                    ' Princess carries both a trouser overlay and a length outline.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "TrousersShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "TrousersBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "TrousersKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "TrousersCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            ' This ankle overlay select is a copy of the Classic group's one. The
                            ' copies are separate, so a change to the leg-style mapping has to be
                            ' made in each of them by hand.
                            Select Case udtStyle.PantLegStyle
                                Case Is = 2, 4
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 1
                                    SymbolName = "TrouserSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 3
                                    SymbolName = "TrouserFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 5
                                    SymbolName = "TrouserBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' This length outline block repeats the Classic group's mapping case for case,
                    ' so for the same iLength, PantLegStyle and PantsHemline both styles get the
                    ' same outline.
                    If udtStyle.PantsHemline <> 5 Then
                        Select Case iLength
                            Case Is = 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                ' Ruched shares the 12 Gore drawing and adds a ruching overlay matched to each
                ' panel outline.
                Case Is = "12 Gore", "Ruched"
                    ' 12 Gore and Ruched add PanelHipCurve to the Princess base. In this method
                    ' only these two styles and Side Panel place that symbol.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelHipCurve"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The trouser overlay here uses the same iLength and PantLegStyle mapping as
                    ' Princess and, like Princess, is placed whatever CrotchCut is.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "TrousersShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "TrousersBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "TrousersKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "TrousersCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            Select Case udtStyle.PantLegStyle
                                Case Is = 2, 4
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 1
                                    SymbolName = "TrouserSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 3
                                    SymbolName = "TrouserFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 5
                                    SymbolName = "TrouserBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' RuchingWaist is placed before the panel outline, and the leg ruching
                    ' overlays follow in the length select below.
                    If udtStyleText.LStyle = "Ruched" Then
                        ' RuchingWaist is the only ruching symbol that does not depend on length.
                        ' For 12 Gore this test is false, and no ruching symbol of any kind is
                        ' placed.
                        SymbolName = "RuchingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Example: Ruched at iLength 2 places PanelPantBermuda and then
                    ' RuchingBermuda, while 12 Gore at the same length places only
                    ' PanelPantBermuda. A length outside 1 to 5 places neither.
                    Select Case iLength
                        Case Is = 1
                            ' PanelPantShorts, PanelPantBermuda and PanelPantKnee are shared with
                            ' Side Panel, which places the same three names at lengths 1 to 3.
                            SymbolName = "PanelPantShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyleText.LStyle = "Ruched" Then
                                SymbolName = "RuchingShorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Is = 2
                            SymbolName = "PanelPantBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyleText.LStyle = "Ruched" Then
                                SymbolName = "RuchingBermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Is = 3
                            SymbolName = "PanelPantKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyleText.LStyle = "Ruched" Then
                                SymbolName = "RuchingKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Is = 4
                            ' Case Else covers PantLegStyle 2, 4 and any other value, so a panel
                            ' outline is always placed at capri length.
                            Select Case udtStyle.PantLegStyle
                                ' Worked case: Ruched, iLength 4, PantLegStyle 3 and PantsHemline
                                ' 0 place PanelPantFlaredCapri and RuchingCapriFlared here, then
                                ' FlaredCapri in the outline block below.
                                Case Is = 1
                                    SymbolName = "PanelPantSlimCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingCapriSlimCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Is = 3
                                    SymbolName = "PanelPantFlaredCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingCapriFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Is = 5
                                    SymbolName = "PanelPantBootCutCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingCapriBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                                    ' Each ruching symbol pairs with the panel symbol placed just
                                    ' before it, so a new leg-style case here needs both a panel
                                    ' name and a matching ruching name to keep Ruched and 12 Gore
                                    ' in step.
                                    SymbolName = "PanelPantCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        Case Is = 5
                            ' As at capri length, Case Else means an ankle-length panel outline is
                            ' placed for every PantLegStyle.
                            Select Case udtStyle.PantLegStyle
                                ' Ankle-length names drop the length word: PantLegStyle 1 gives
                                ' PanelPantSlim and, for Ruched, RuchingSlim.
                                Case Is = 1
                                    SymbolName = "PanelPantSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Is = 3
                                    SymbolName = "PanelPantFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Is = 5
                                    SymbolName = "PanelPantBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "RuchingBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                                    ' PantLegStyle 2, 4 or an out-of-range value lands here,
                                    ' giving PanelPant and, for Ruched, Ruching. The outline block
                                    ' below then adds TaperedAnkle or StraightAnkle for 2 and 4,
                                    ' but nothing for other values.
                                    SymbolName = "PanelPant"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyleText.LStyle = "Ruched" Then
                                        SymbolName = "Ruching"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                    End Select

                    ' PantsHemline 5 suppresses only this outline, not the panel and ruching
                    ' symbols placed above.
                    If udtStyle.PantsHemline <> 5 Then
                        ' The cases in this copy are listed in a different order from the Classic
                        ' and Princess copies, but each iLength and PantLegStyle pair still maps
                        ' to the same outline.
                        Select Case iLength
                            Case Is = 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                ' Sweat Pants and Dojo Pants place the same front symbols in this block and in the
                ' hemline step. They differ only in the waist step at LWaist 1, where Dojo Pants
                ' takes DojoWaist and no gathers or closure.
                Case Is = "Sweat Pants", "Dojo Pants"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The other groups skip the length outline only when PantsHemline is 5. This
                    ' group draws it only when PantsHemline is 0, so any other value, including 5,
                    ' places no length outline.
                    Select Case udtStyle.PantsHemline
                        Case Is <> 0
                        Case Is = 0
                            ' Like Side Placket, capri and ankle take the straight outlines
                            ' without reading PantLegStyle. For example, iLength 4 with
                            ' PantsHemline 0 places StraightCapri.
                            Select Case iLength
                                Case Is = 1
                                    SymbolName = "Shorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 2
                                    SymbolName = "Bermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 3
                                    SymbolName = "Knee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 4
                                    SymbolName = "StraightCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Is = 5
                                    SymbolName = "StraightAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Tiered reads neither CrotchCut nor PantLegStyle, so its leg comes only from the
                ' Tiered symbols. For example, iLength 4 with PantLegStyle 5 still places
                ' TieredCapri and no boot cut outline.
                Case Is = "Tiered"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Every length other than 4, including values outside 1 to 5, uses the full
                    ' Tiered symbol.
                    Select Case iLength
                        Case Is = 4
                            SymbolName = "TieredCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Tiered"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Is = "Palazzo"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Palazzo uses the Culottes symbol family, and iLength 5 takes the bare
                    ' Culottes name. A length outside 1 to 5 leaves only the three base symbols
                    ' before the hemline step.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "CulottesShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CulottesBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "CulottesKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "CulottesCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "Culottes"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Contoured places no length-dependent symbol, so PantLenOption does not change
                ' its front.
                Case Is = "Contoured"
                    ' PantLegStyle and CrotchCut are not read for Contoured, so two styles that
                    ' differ only in those values get the same front from this block.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Contoured"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Leggings"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Example: iLength 3 places LeggingsKnee. The leggings outline is the only leg
                    ' symbol from this block, since Leggings takes no trouser overlay and no
                    ' PantLegStyle choice.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "LeggingsShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "LeggingsBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "LeggingsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "LeggingsCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "Leggings"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Pegged is the only pant style in this block placed without FittedLowerSide.
                Case Is = "Pegged"
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Example: iLength 2 places PegTopBermuda after PantCrotch and FrontCrotch. An
                    ' out-of-range length leaves Pegged with only the two crotch symbols before
                    ' the hemline step.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "PegTopShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "PegTopBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "PegTopKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "PegTopCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "PegTop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Side Panel uses the slim panel only for PantLegStyle 1 and the plain panel
                ' otherwise. Its length outline below covers only leg styles 1, 2 and 4 at capri
                ' and ankle length, so 3 and 5 get none.
                Case Is = "Side Panel"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelHipCurve"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' This ladder follows the 12 Gore one, except that here PantLegStyle 3 and 5
                    ' fall to the plain PanelPantCapri or PanelPant, where 12 Gore gives them
                    ' flared and boot cut panels.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "PanelPantShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "PanelPantBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "PanelPantKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            Select Case udtStyle.PantLegStyle
                                Case Is = 1
                                    SymbolName = "PanelPantSlimCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPantCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Is = 5
                            Select Case udtStyle.PantLegStyle
                                Case Is = 1
                                    SymbolName = "PanelPantSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPant"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' Example: PantLegStyle 5 at iLength 5 gives PanelPant above and no outline
                    ' here, while PantLegStyle 4 at the same length gives PanelPant and then
                    ' StraightAnkle.
                    If udtStyle.PantsHemline <> 5 Then
                        Select Case iLength
                            Case Is = 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Is = 5
                                Select Case udtStyle.PantLegStyle
                                    Case Is = 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Is = 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                ' Briefs and Booty Shorts get no FrontCrotch and no length outline.
                Case Is = "Briefs", "Booty Shorts"
                    ' Running Shorts places this same set of symbols and adds WrapShorts after it.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Briefs is the symbol placed here for both Briefs and Booty Shorts, so the
                    ' two styles get identical fronts from this block.
                    SymbolName = "Briefs"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Tap Shorts places a single symbol chosen by LWaist, and none of the side or
                ' crotch base. LWaist 1, or any value other than 2 or 3, gives the elastic
                ' version.
                Case Is = "Tap Shorts"
                    ' Example: LWaist 3 places TapPantsDrawstring here, and the waist step then
                    ' adds only the closure. LWaist 6 places TapPantsElastic here, and the waist
                    ' step adds gathers and closure but no ribbing.
                    Select Case udtStyle.LWaist
                        Case Is = 2
                            SymbolName = "TapPants"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "TapPantsDrawstring"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TapPantsElastic"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Running Shorts is not in the hemline list below, so WrapShorts is its last
                ' symbol before the waist step.
                Case Is = "Running Shorts"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Briefs"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WrapShorts"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

        ' Skort panels also reach this point, so a skort whose LStyle is in this list still gets a
        ' hemline, and the fly and waist steps below run for skorts too. "Convertible" is listed
        ' here but has no case in the style block above, so for it the hemline and later steps are
        ' its only front symbols. Tiered, Contoured, Briefs, Booty Shorts, Tap Shorts and Running
        ' Shorts get no hemline.
        Select Case udtStyleText.LStyle
            ' A style gets a hemline only by being named in this list. Adding a new style case
            ' above does not add it here, and a name missing from this list is simply skipped.
            Case Is = "Sweat Pants", "Dojo Pants", "Jeans", "Palazzo", "Convertible", "Side Placket", "Classic", "Princess", "12 Gore", "Pegged", "Side Panel",
                        "No Sideseam", "Stretch Yoke", "Bike Pants", "Puzzle", "Leggings", "Chevron", "Ruched", "Yoked", "Boyfriend", "No Ss Boyfriend"
                ' The hemline runs after all style symbols and before the fly and waist symbols,
                ' which fixes where anything it places falls in the placement order.
                GetPantsHemlineDrawing()
        End Select

        Select Case udtStyleText.LStyle
            ' Jeans always gets the fly and ZipperButton, whatever LClosure is. When LClosure is 2
            ' and LWaist is 1, 2, 3 or 6, the waist step places ZipperButton a second time at the
            ' same point.
            Case Is = "Jeans"
                ' Jeans is the only style with a fly step, and it runs after the hemline and
                ' before the waist symbols.
                SymbolName = "FlyFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' With LClosure 6, every waist branch except LWaist 4 and unlisted values adds
                ' SideZipper after this ZipperButton, so Jeans then carries both closure symbols.
                SymbolName = "ZipperButton"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Each LWaist value picks its own waist, gathers and closure symbols. LWaist 4, or any
        ' value not listed, places none of them.
        Select Case udtStyle.LWaist
            ' At LWaist 1 both gathers and closure are nested inside the style select, so they
            ' depend on the style. At LWaist 3 only the gathers are nested there, and at LWaist 6
            ' neither is.
            Case Is = 1
                Select Case udtStyleText.LStyle
                    ' These styles get nothing at LWaist 1. Yoked has already placed FacingWaist
                    ' and YokedWaist above. Tap Shorts has already placed TapPantsElastic, because
                    ' LWaist 1 falls to that block's Case Else. Gathers and closure sit inside the
                    ' Case Else below, so at LWaist 1 these styles, Stretch Yoke and Dojo Pants
                    ' get neither.
                    Case Is = "Yoked", "Tap Shorts", "Tap Pants"
                    ' Stretch Yoke gets its yoke symbol only at LWaist 1 and 3. At LWaist 2, 5, 6
                    ' and 7 it takes the same waist symbols as any other style.
                    Case Is = "Stretch Yoke"
                        SymbolName = "StretchYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' DojoWaist is placed only at LWaist 1. At other LWaist values Dojo Pants
                    ' takes the shared waist symbols, so it then matches Sweat Pants exactly.
                    Case Is = "Dojo Pants"
                        SymbolName = "DojoWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Example: Classic at LWaist 1 with WaistFit 2 and LClosure 6 places
                        ' ElasticWaist, SemiFittedGathers and SideZipper, in that order.
                        SymbolName = "ElasticWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' WaistFit 3 and 2 add gathers; any other value adds none.
                        Select Case udtStyle.WaistFit
                            Case Is = 3
                                SymbolName = "UnfittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "SemiFittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Only LClosure 2 and 6 add a closure symbol.
                        Select Case udtStyle.LClosure
                            Case Is = 2
                                SymbolName = "ZipperButton"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 6
                                SymbolName = "SideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Example: Classic at LWaist 6 with WaistFit 3 and LClosure 2 places RibbingWaist,
            ' UnfittedGathers and ZipperButton, in that order.
            Case Is = 6

                ' Only the ribbing is skipped for the tap styles. Unlike LWaist 1, the gathers and
                ' closure below apply to every style at LWaist 6.
                Select Case udtStyleText.LStyle
                    Case Is = "Tap Shorts", "Tap Pants"
                    Case Else
                        SymbolName = "RibbingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.WaistFit
                    Case Is = 3
                        SymbolName = "UnfittedGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "SemiFittedGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' This closure select is the same in every LWaist branch that has one. Only LWaist
                ' 7 and 5 use their own SideZipper test and never place ZipperButton.
                Select Case udtStyle.LClosure
                    Case Is = 2
                        SymbolName = "ZipperButton"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 6
                        SymbolName = "SideZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' At LWaist 3 the closure below applies to every style, so Stretch Yoke gets
            ' StretchYoke plus any closure, unlike LWaist 1 where it gets StretchYoke alone.
            Case Is = 3
                Select Case udtStyleText.LStyle
                    Case Is = "Stretch Yoke"
                        SymbolName = "StretchYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Tap Shorts already placed TapPantsDrawstring in the style block, so it gets
                    ' no waist symbol here but still gets the closure below. Tap Pants is not
                    ' excluded and receives DrawstringWaist.
                    Case Is = "Tap Shorts"

                    Case Else
                        ' Example: Classic at LWaist 3 with WaistFit 3 and LClosure 2 places
                        ' DrawstringWaist, UnfittedDrawstringGathers and then ZipperButton.
                        SymbolName = "DrawstringWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Drawstring waists use their own gather symbols instead of
                        ' UnfittedGathers and SemiFittedGathers.
                        Select Case udtStyle.WaistFit
                            Case Is = 3
                                SymbolName = "UnfittedDrawstringGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "SemiFittedDrawstringGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Select Case udtStyle.LClosure
                    Case Is = 2
                        SymbolName = "ZipperButton"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 6
                        SymbolName = "SideZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every style, including the tap styles, gets the Waistband at LWaist 2.
            Case Is = 2
                ' Here the closure is placed before the gathers, the reverse of LWaist 1 and 6.
                ' The same symbols result and only their placement order differs: LClosure 2 with
                ' WaistFit 3 gives Waistband, ZipperButton, then UnfittedGathers.
                SymbolName = "Waistband"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.LClosure
                    Case Is = 2
                        SymbolName = "ZipperButton"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 6
                        SymbolName = "SideZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.WaistFit
                    Case Is = 3
                        SymbolName = "UnfittedGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "SemiFittedGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Is = 7
                ' FacingWaist is the only waist symbol at LWaist 7. WaistFit is not read, so no
                ' gathers are placed whatever its value.
                SymbolName = "FacingWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' A faced waist takes only a side zipper; LClosure 2 places no ZipperButton here.
                If udtStyle.LClosure = 6 Then
                    SymbolName = "SideZipper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Both high-waist symbols are placed for every style. Gored adds the side panel only
            ' when NumGores is 2, Ruched always gets both extras, and Side Panel gets only the
            ' side panel.
            Case Is = 5

                ' At LWaist 5 neither WaistFit nor LClosure 2 is read, so no gathers and no
                ' ZipperButton are added in this branch.
                SymbolName = "HighWaistNoDarts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HighWaistNoDartsZipper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyleText.LStyle
                    Case Is = "Gored"
                        SymbolName = "HighWaistGored"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' NumGores is read only here in this method, and any value other than 2
                        ' leaves Gored with HighWaistGored alone from this select.
                        If udtStyle.NumGores = 2 Then
                            SymbolName = "HighWaistSidePanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case Is = "Ruched"

                        ' Ruched takes both extras without reading NumGores. 12 Gore shares
                        ' Ruched's front above but has no case here, so it gets neither.
                        SymbolName = "HighWaistGored"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HighWaistSidePanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Is = "Side Panel"
                        ' Example: Side Panel at LWaist 5 with LClosure 6 places HighWaistNoDarts,
                        ' HighWaistNoDartsZipper, HighWaistSidePanel and then SideZipper.
                        SymbolName = "HighWaistSidePanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' When LClosure is 6, SideZipper is added on top of HighWaistNoDartsZipper.
                If udtStyle.LClosure = 6 Then
                    SymbolName = "SideZipper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

        ' Pockets are placed after the waist symbols and before the control is shown again.
        GetPantsPocketDrawing()

        ' ReturnVal is overwritten with the deselect result and is not checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        CType(gsDrawFrontCAD, Control).Visible = True

        ' Zoom runs after every front symbol has been placed and the control is visible again.
        gsDrawFrontCAD.ZoomAllTool()

        ' The back view is built only after the front is finished and shown.
        GetPantsBackDrawing()
    End Sub

End Module
