' Assembles a front-view drawing on gsDrawFrontCAD by clearing it and then layering named symbols,
' all anchored at dpP0, plus sub-drawings chosen from the shared style settings in udtStyle and
' udtStyleText. Control runs through one fixed sequence of Select Case blocks keyed on the style
' name: armhole, then yoke and panel, then style-specific symbols, front darts, side shape, hem
' and neckline. After that come optional sleeves, hem treatment, pleats and pockets.
' GetDrawingLength must run first because later branches read iLength and sLength. The surface
' stays hidden while symbols are placed, is shown and zoomed at the end, and the back drawing is
' produced only after the front is complete.
Partial Module modDrawings

    ''' <summary>
    ''' Each section below adds to the drawing rather than replacing it, so a style listed in
    ''' several Select blocks collects symbols from all of them, in the order the blocks appear.
    ''' </summary>
    Friend Sub GetBlouseDrawing()

        ' Runs before every branch that reads iLength (Wrap Dress, Deco, Puzzle) or sLength
        ' (Sweatshirt), so those branches see the length chosen for the current style.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        ' The surface stays hidden from here until every symbol is placed, and it is made visible
        ' again only after deselection near the end.
        gsDrawFrontCAD.Visible = False

        'Clear Drawing
        gsDrawFrontCAD.ClearDrawing()

        'Draw Armhole Style
        Call GetArmholeStyleDrawing()

        ' Only these five styles get yoke and panel pieces. Dolman and Kimono also match their own
        ' cases in the next Select, so they get both these pieces and their Kimono symbols.
        Dim s As String = udtStyleText.UStyle
        Select Case s

            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Kimono"

                'Draw Yoke
                If udtStyle.FYoke Then Call GetYokeFrontDrawing()

                'Draw Panel Style
                If udtStyle.PanelStyle Then Call GetPanelStyleDrawing()

        End Select

        ' Each matching style places its own symbols at dpP0. Styles with no case here, such as
        ' Classic or Tee Shirt, add nothing in this block and rely on the generic blocks that
        ' follow.
        Select Case udtStyleText.UStyle

            Case "Wrap Dress"

                ' Collar values 1 and 21 share one symbol. Any collar value without its own case
                ' falls to the plain wrap neck, so a new collar style needs a case here to get a
                ' distinct symbol.
                Select Case udtStyle.CollarStyle
                    Case 1, 21
                        SymbolName = "WrapConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WrapMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        SymbolName = "WrapNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "WrapDressNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' A HemlineSweep of 2 selects the flared bottom. Every other value, including 0,
                ' takes the straight path under Case Else.
                Select Case udtStyle.HemlineSweep

                    Case 2
                        'Draw flared Dress Bottom 
                        Select Case iLength
                            ' Longer lengths stack segments rather than swap them. With iLength 3,
                            ' the straight, flared-knee and flared-long symbols are all placed;
                            ' with 2, only the first two; any other value places the single short
                            ' flared bottom.
                            Case 3
                                'Draw Hem
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                'Draw Hem
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "WrapDressFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' The straight hem symbol is always placed on this path. iLength 2 adds the
                    ' knee segment, 3 adds knee and long, and any other value leaves only the
                    ' straight hem.
                    Case Else
                        'Draw Hem
                        SymbolName = "WrapDressStraight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Draw Dress Bottom 
                        Select Case iLength
                            Case 3
                                SymbolName = "WrapDressKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WrapDressKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Ballet"

                ' Only collar values 0, 23, 15 and 29 place tie straps. Any other collar leaves
                ' the Ballet case with no symbol.
                Select Case udtStyle.CollarStyle
                    Case 0, 23
                        SymbolName = "TieStrapsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15, 29
                        SymbolName = "TieStrapsShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Mock Wrap"

                ' Only WaistFit 3 counts as unfitted here. Every other value, including 0 and 2,
                ' draws the fitted version.
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "MockWrapUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "MockWrapFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Sweatshirt"

                ' The symbol name is built by appending sLength, so the symbol library needs one
                ' entry for each value sLength can hold for this style.
                SymbolName = "StraightRibbing" & sLength
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Criss Cross", "Ballerina"

                ' Criss Cross and Ballerina share these rules. WaistFit 3 splits further on
                ' HemlineSweep, 2 has one symbol, and every other value goes through the dart test
                ' below.
                Select Case udtStyle.WaistFit
                    Case 3
                        If udtStyle.HemlineSweep = 2 Then
                            SymbolName = "CrissCrossUnfittedFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 2
                        SymbolName = "CrissCrossSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        ' FDarts 0 means the plain fitted body. Any non-zero value draws a side
                        ' dart instead.
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "CrissCrossFitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossSideDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' The extra dart lines are skipped for collar values 12 and 22. Both
                            ' comparisons must hold, so a collar of 12 fails the test even though
                            ' it differs from 22.
                            If udtStyle.CollarStyle <> 12 And udtStyle.CollarStyle <> 22 Then
                                SymbolName = "CrissCrossDarts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If

                End Select

            Case "Shoulder Cut Out"

                SymbolName = "ShoulderCutOut"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Shoulder Drape"

                ' SleeveLenOption values 1 through 4 each pick a drape length. Any other value
                ' places no drape, but the lower side and hem below are still drawn.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "ShoulderDrapeShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShoulderDrapeElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShoulderDrapeMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShoulderDrapeLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Shoulder Drape is absent from the later side-shape and hemline lists. Its hem
                ' therefore comes only from this call, and FittedLowerSide provides its side.
                Call GetHemShapeDrawing()

            Case "Yoga Top"

                SymbolName = "CrossoverTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Scarf Wrap"

                SymbolName = "TriangleDrape"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Deco"

                ' A WaistFit outside 1 to 3 places no body symbol, yet the darts and princess
                ' lines below are still added.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "DecoFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DecoSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If udtStyle.HemlineSweep = 2 Then
                            SymbolName = "DecoUnfittedFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "DecoUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                SymbolName = "DecoDarts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Princess lines stack by length: the short segment always, knee for iLength 2 or
                ' 3, and long only for 3.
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

            Case "Puzzle"

                ' Exactly one symbol is picked from a three-by-three grid of length and fit.
                ' iLength values other than 2 or 3 use the short row, and a WaistFit outside 1 to
                ' 3 places nothing.
                Select Case iLength
                    Case 2
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "PuzzleFittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PuzzleSemiFittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleUnfittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "PuzzleFittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PuzzleSemiFittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleUnfittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "PuzzleFittedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PuzzleSemiFittedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PuzzleUnfittedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Twist"

                SymbolName = "TwistTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Halter"

                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Dolman"

                ' Dolman reuses the Kimono symbol as its base and then places the Dolman symbol
                ' over it.
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"

                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Tie Top"

                ' The closure choice picks the tie variant: 3, 4, 2 and 8 each have their own
                ' symbol. Any other value, including 0, gets the back-tie version.
                Select Case udtStyle.UClosure
                    Case 3
                        SymbolName = "SngTieTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "DblTieTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ZipTieTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8
                        SymbolName = "HidTieTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BackTieTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The neckline extension is added after the tie symbol, so it is layered on top of
                ' it.
                Call GetNecklineExtensionDrawing()

            Case "Sports Top"

                SymbolName = "SportsTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Peplum"

                ' Peplum has its own body routine here and its own darts routine in the next
                ' block. It is absent from the side-shape and hemline lists.
                Call GetPeplumDrawing()

            Case "Bandeau"

                SymbolName = "Bandeau"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' FDarts 8 is the only value that adds princess seams to the bandeau.
                If udtStyle.FDarts = 8 Then
                    SymbolName = "BandeauPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Ribbing Inset"

                SymbolName = "RibbingInset"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Strapped"

                SymbolName = "WideStraps"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "One Shoulder"

                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Chemise"

                SymbolName = "Chemise"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        '***** Get Front Darts Drawing for certain styles *****

        Select Case udtStyleText.UStyle

            ' Peplum uses its own dart routine. The listed styles share the generic one, and any
            ' style not named here gets no front darts.
            Case "Peplum"
                GetPeplumFrontDarts()

            Case "Classic", "Tee Shirt", "Mock Wrap", "Wrap Dress", "Strapped", "Sleeveless", "Sundress", "Halter", "Dolman", "Kimono", "Twist", "Bandeau", "One Shoulder", "Ballet", "Warm Up", "Scarf Wrap", "Side Placket", "Shoulder Cut Out"
                ' Either outcome of this test leads to GetFrontDartsDrawing.
                If udtStyle.PanelStyle = 2 And udtStyleText.InsetPanel = "Front" Then
                    GetFrontDartsDrawing()
                Else
                    Call GetFrontDartsDrawing()
                End If

        End Select

        '***** Get Side Shape Drawing *****

        Select Case udtStyleText.UStyle
            ' Styles missing from this list, for example Wrap Dress, Yoga Top, Chemise, Peplum and
            ' Shoulder Drape, get no generic side shape. Their sides come from symbols placed
            ' earlier, where any are placed.
            Case "Classic", "Tee Shirt", "Mock Wrap", "Sweatshirt", "Sleeveless", "Tank", "Ballerina", "Sundress", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono", "Tie Top", "Twist", "One Shoulder", "Shoulder Cut Out", "Deco", "Puzzle", "Ballet", "Bandeau", "Warm Up", "Strapped", "Ribbing Inset", "Scarf Wrap", "Side Placket"
                Call GetSideShapeDrawing()
        End Select

        '***** Get Hemline Drawing *****
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Wrap Dress", "Mock Wrap", "Sweatshirt", "Sleeveless", "Tank", "Ballerina", "Sundress", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono", "Tie Top", "Twist", "One Shoulder", "Shoulder Cut Out", "Deco", "Ballet", "Bandeau", "Warm Up", "Strapped", "Ribbing Inset", "Scarf Wrap", "Side Placket"

                ' UClosure 10 suppresses the generic hem for every listed style. Any other closure
                ' value draws it.
                If udtStyle.UClosure <> 10 Then

                    Call GetHemShapeDrawing()
                End If

        End Select

        '**** Get Neckline Drawing *****
        Select Case udtStyleText.UStyle
            ' These styles deliberately match an empty case, so no neckline routine runs for them
            ' here.
            Case "Wrap Dress", "Yoga Top", "Twist", "Shoulder Cut Out", "Scarf Wrap", "Chemise", "Mock Wrap"

            Case "Sundress"
                Call modDrawingsNecklines.GetSundressDrawing()

            Case "Criss Cross", "Ballerina", "One Shoulder", "Shoulder Drape", "Bandeau"
                Call modDrawingsNecklines.GetCrissCrossDrawing()

            Case Else
                ' PanelStyle 1 skips the neckline. PanelStyle 2 draws it only when the numeric
                ' udtStyle.InsetPanel is 2, which differs from the text field tested in the darts
                ' block. Every other panel value draws it.
                Select Case udtStyle.PanelStyle
                    Case 1

                    Case 2
                        If udtStyle.InsetPanel = 2 Then

                            Call modDrawingsNecklines.GetNecklineDrawing()
                        End If

                    Case Else

                        Call modDrawingsNecklines.GetNecklineDrawing()
                End Select

        End Select

        ' A SleeveStyle of 0 or less means no sleeve drawing.
        If udtStyle.SleeveStyle > 0 Then

            Call GetSleeveDrawing()

        End If

        ' A HemlineTreatment of 0 or less adds no treatment.
        If udtStyle.HemlineTreatment > 0 Then

            Call GetHemlineTreatment()

        End If

        'DRAW FRONT BOXPLEAT
        If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat = True Then
            ' Any one of the three pleat settings is enough to draw the front pleat. Comparison
            ' binds tighter than Or, so "= True" applies only to SsBoxPleat.
            Call GetFrontBoxPleatDrawing()

        End If

        'Draw upper pocket
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' One call covers every pocket option, made when any of the nine pocket settings is
            ' above zero.
            Call GetUpperPocketDrawing()

        End If

        ' Deselecting after all placements means the finished drawing appears with nothing
        ' selected. The returned value is stored but not tested here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        gsDrawFrontCAD.Visible = True
        ' Zooming after the surface becomes visible fits the view to every symbol placed above.
        gsDrawFrontCAD.ZoomAllTool()

        udtStyle.ArmholeType = udtStyle.ArmholeType

        ' The back drawing is built only after the front is complete and displayed.
        Call GetBlouseBackDrawing()

    End Sub
End Module
