' Selects named drawing symbols from the current style settings and places them on the
' gsDrawFrontCAD canvas. GetAccessoriesDrawing clears the canvas, places one whole-item symbol for
' an accessory style, then shows and zooms the view. GetFrontTorsoDartsDrawing only adds dart or
' pleat symbols: it does not clear, hide, show or zoom the canvas, so it draws on top of whatever
' is already there. Both methods read the shared udtStyle and udtStyleText records and pass each
' name through the shared SymbolName variable to PlaceDrawingSymbolBP. Every symbol uses the same
' base point, dpP0, so each symbol must carry its own position.
Partial Module modDrawings

#Region "Private Standard/Global Variables"

#End Region

#Region "Module Level Private Methods"

    ''' <summary>
    ''' Maps the accessory style text to one library symbol name and places that symbol at dpP0. The
    ''' mapping is a fixed table, not a rule. Several symbol names differ from the style text, so a
    ''' name cannot be built from the style. If udtStyleText.UStyle matches no case, nothing is
    ''' placed. The canvas is still cleared, shown and zoomed, so the user sees an empty drawing.
    ''' </summary>
    Friend Sub GetAccessoriesDrawing()

        ' Hiding the canvas here means it must be made visible again at the end of the method. Any
        ' new early exit added between here and the Visible = True line would leave the canvas
        ' hidden.
        gsDrawFrontCAD.Visible = False 'speeds up drawing
        ' Clears the canvas so that only the single accessory symbol chosen below remains. Earlier
        ' garment pieces and darts do not carry over.
        gsDrawFrontCAD.ClearDrawing()

        ' Each case sets SymbolName and places it at the same point. A new accessory needs its own
        ' case here with the exact style text, or it will draw nothing.
        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                SymbolName = "SpaWrap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Roll"
                SymbolName = "NeckRoll"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Neck Pillow"
                SymbolName = "NeckPillow"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Eye Mask"
                SymbolName = "EyeMask"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bath Mitt"
                SymbolName = "BathMitt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Turban"
                SymbolName = "Turban"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Evening Gloves"
                ' This symbol name does not follow the style text: "Evening Gloves" uses the
                ' "StraightCuff" symbol.
                SymbolName = "StraightCuff"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Thumbed Mitts"
                SymbolName = "ThumbedMitts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Chapel Mitts"
                SymbolName = "ChapelMitts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Sun Hat"
                SymbolName = "SunHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Rain Hat"
                ' Another name that differs from its style, like the Hand Warmer and Reticule
                ' cases below, so the table must be kept as written.
                SymbolName = "RoundHood"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Winter Hat"
                SymbolName = "WinterHat"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Scalloped Clutch"
                SymbolName = "TieredScallopsClutch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Gathered Clutch"
                SymbolName = "GatheredClutch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Clam Shell Purse"
                SymbolName = "ClamShellPurse"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Reticule"
                SymbolName = "BarrelReticule"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bow Top Bag"
                SymbolName = "BowTieBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Ruffle Tie"
                SymbolName = "RuffleTie"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Hand Warmer"
                ' "Hand Warmer" reuses a symbol named "MuffReticule". It is a different symbol
                ' from the "BarrelReticule" placed for "Reticule".
                SymbolName = "MuffReticule"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Garment Bag"
                SymbolName = "GarmentBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Gadget Case"
                SymbolName = "GadgetCase"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bottle Carrier"
                SymbolName = "BottleCarrier"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Laundry Bag"
                SymbolName = "LaundryBag"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Locker Caddy"
                SymbolName = "LockerCaddy"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Armband Case"
                SymbolName = "ArmbandCase"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Clears any selection left by the placement, so the new symbol is not shown highlighted.
        ' The result goes into the shared ReturnVal.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        ' The canvas is made visible before ZoomAllTool, so the zoom fits the view to the symbol
        ' just placed.
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Adds front dart or pleat symbols to the existing drawing. bUpperDarts and bLowerDarts switch
    ''' the torso group and the waist group on or off independently. Each group is drawn in two
    ''' passes, first the right-hand symbols ("R") and then the left-hand ones ("L"), each driven by
    ''' a count from udtStyle. A count outside 1 to 4 matches no case, so that group draws nothing.
    ''' </summary>
    Friend Sub GetFrontTorsoDartsDrawing(ByVal bUpperDarts As Boolean,
                                         ByVal bLowerDarts As Boolean)

        'draw any darts/pleats for FRONT skirt

        Dim svDartType As String
        ' svDartType becomes part of every symbol name below, so the dart and pleat families must
        ' share the same naming pattern in the symbol library.
        svDartType = "Dart"
        ' Example: with FWaistPleats True, NumFTorsoDarts 2, a style other than "Wrap Dress", and
        ' FDarts outside the listed values, the right pass places "UpperWaistPleat1R" and then
        ' "UpperWaistPleat2R".
        If udtStyle.FWaistPleats Then svDartType = "Pleat"

        If bUpperDarts Then

            ' Right-hand torso pass. A count of N places symbols numbered 1 to N. "Wrap Dress"
            ' uses the "Upper…NShortR" names, and all other styles use "UpperWaist…NR".
            Select Case udtStyle.NumFTorsoDarts

                Case 1
                    Select Case udtStyle.FDarts
                        ' An FDarts value of 8, 9, 10, 12 or 13 leaves this case empty, so only
                        ' dart 1 is left out. The higher-numbered darts are still handled after
                        ' this inner Select.
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case 2
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' Only in the count-2 branch does FDarts 13 also drop dart 2. The count-3 and
                    ' count-4 branches have no such test. For example, count 3 with FDarts 13 on a
                    ' non-wrap style still places "UpperWaistDart2R" and "UpperWaistDart3R".
                    If udtStyle.FDarts <> 13 Then
                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & svDartType & "2ShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & svDartType & "2R"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                Case 3
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' Darts 2 and 3 are placed whatever FDarts is, because this Select comes after
                    ' the FDarts check rather than inside it.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & svDartType & "2ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "3ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "UpperWaist" & svDartType & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 4
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "1ShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & svDartType & "2ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "3ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "4ShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "UpperWaist" & svDartType & "2R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "3R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "4R"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

            ' Left-hand torso pass. It mirrors the right-hand pass, except that "Wrap Dress" uses
            ' the "Upper…WrapN" names here rather than the "Short" names.
            Select Case udtStyle.NumFTorsoDarts

                Case 1
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13
                            ' This is the only place where a suppressing FDarts value still draws
                            ' something. When ULength is 3, a single-dart style gets the left dart
                            ' 1. The "Wrap Dress" test is not applied here, so even a wrap dress
                            ' receives the "UpperWaist…1L" name. The right pass has no matching
                            ' step, so only the left side is drawn.
                            If udtStyle.ULength = 3 Then
                                SymbolName = "UpperWaist" & svDartType & "1L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    ' On a wrap dress, the left-hand names ("Wrap1", "Wrap2", …)
                                    ' differ in pattern from the right-hand "ShortR" names. This
                                    ' lets the two sides of the wrap be drawn with different
                                    ' symbols.
                                    SymbolName = "Upper" & svDartType & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case 2
                    Select Case udtStyle.FDarts

                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' The same count-2-only FDarts 13 test as in the right pass, which keeps the
                    ' two sides symmetric for this count.
                    If udtStyle.FDarts <> 13 Then
                        Select Case udtStyleText.UStyle
                            Case "Wrap Dress"
                                SymbolName = "Upper" & svDartType & "Wrap2"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UpperWaist" & svDartType & "2L"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                Case 3
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' As in the right pass, darts 2 and up are placed even when FDarts left out
                    ' dart 1.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & svDartType & "Wrap2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "Wrap3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & svDartType & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 4
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Wrap Dress"
                                    SymbolName = "Upper" & svDartType & "Wrap1"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "UpperWaist" & svDartType & "1L"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            SymbolName = "Upper" & svDartType & "Wrap2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "Wrap3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Upper" & svDartType & "Wrap4"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "UpperWaist" & svDartType & "2L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "3L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "UpperWaist" & svDartType & "4L"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

        End If
        'end placing upper darts/pleats
        'upper darts/pleats are placed

        If bLowerDarts Then

            ' Right-hand waist pass, driven by NumFWaistDarts rather than the torso count. Unlike
            ' the torso passes, a suppressing FDarts value skips the whole side. Count 1
            ' suppresses on 8, 9, 10, 12 and 13, but counts 2 to 4 suppress only on 13. No "Wrap
            ' Dress" test is made here, so wrap dresses still get right-hand waist symbols.
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            ' The LPocket value decides the waist symbols. A value of 10 places
                            ' nothing. Values 6, 7 and 9 place only dart 1, using a variant name.
                            ' Any other value places the full numbered set.
                            Select Case udtStyle.LPocket
                                Case 10
                                Case 6, 7, 9
                                    ' The variant name is the plain dart-1 name with the LPocket
                                    ' text from udtStyleText appended. For example, with darts and
                                    ' LPocket 6, the name is "WaistDart1R" followed by that text.
                                    ' A symbol must exist for every such combination.
                                    SymbolName = "Waist" & svDartType & "1R" & udtStyleText.LPocket
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "Waist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case 2
                    Select Case udtStyle.FDarts
                        ' For counts 2 to 4, only FDarts 13 suppresses the group. Values 8, 9, 10
                        ' and 12 still draw, unlike the count-1 branch above.
                        Case 13
                        Case Else
                            Select Case udtStyle.LPocket
                                Case 10
                                Case 6, 7, 9
                                    SymbolName = "Waist" & svDartType & "1R" & udtStyleText.LPocket
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "Waist" & svDartType & "1R"
                                    ' With an ordinary LPocket value, a count of 2 places
                                    ' "Waist…1R" and "Waist…2R". With LPocket 6, 7 or 9, the
                                    ' pocket variant replaces the whole set, so the count has no
                                    ' effect.
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "2R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case 3
                    Select Case udtStyle.FDarts
                        Case 13
                        Case Else
                            Select Case udtStyle.LPocket
                                Case 10
                                Case 6, 7, 9
                                    SymbolName = "Waist" & svDartType & "1R" & udtStyleText.LPocket
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "Waist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "2R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "3R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case 4
                    Select Case udtStyle.FDarts
                        Case 13
                        Case Else
                            Select Case udtStyle.LPocket
                                Case 10
                                Case 6, 7, 9
                                    SymbolName = "Waist" & svDartType & "1R" & udtStyleText.LPocket
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "Waist" & svDartType & "1R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "2R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "3R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Waist" & svDartType & "4R"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select

            ' Left-hand waist pass. It follows the same FDarts and LPocket rules as the right
            ' pass, with "L" names.
            Select Case udtStyle.NumFWaistDarts
                Case 1
                    Select Case udtStyle.FDarts
                        Case 8, 9, 10, 12, 13
                        Case Else
                            ' The empty Then branch means a wrap dress gets no left-hand waist
                            ' symbols at all. Its waist darts therefore appear only on the right
                            ' side.
                            If udtStyleText.UStyle = "Wrap Dress" Then
                            Else
                                Select Case udtStyle.LPocket
                                    Case 10
                                    Case 6, 7, 9
                                        SymbolName = "Waist" & svDartType & "1L" & udtStyleText.LPocket
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "Waist" & svDartType & "1L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select

                Case 2
                    Select Case udtStyle.FDarts
                        Case 13
                        Case Else
                            ' The same wrap-dress exclusion is repeated in each count branch.
                            ' Changing the wrap-dress rule means editing all four branches.
                            If udtStyleText.UStyle = "Wrap Dress" Then
                            Else
                                Select Case udtStyle.LPocket
                                    Case 10
                                    Case 6, 7, 9
                                        SymbolName = "Waist" & svDartType & "1L" & udtStyleText.LPocket
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "Waist" & svDartType & "1L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "2L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select

                Case 3
                    Select Case udtStyle.FDarts
                        Case 13
                        Case Else
                            If udtStyleText.UStyle = "Wrap Dress" Then
                            Else
                                ' As on the right side, LPocket 10 draws nothing, and 6, 7 or 9
                                ' draw only the single pocket variant "Waist…1L" plus the LPocket
                                ' text.
                                Select Case udtStyle.LPocket
                                    Case 10
                                    Case 6, 7, 9
                                        SymbolName = "Waist" & svDartType & "1L" & udtStyleText.LPocket
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "Waist" & svDartType & "1L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "2L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "3L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select

                ' A count of 4 places "Waist…1L" to "Waist…4L" in order. Counts above 4 fall
                ' through every case and leave the left waist undrawn.
                Case 4
                    Select Case udtStyle.FDarts
                        Case 13
                        Case Else
                            If udtStyleText.UStyle = "Wrap Dress" Then
                            Else
                                Select Case udtStyle.LPocket
                                    Case 10
                                    Case 6, 7, 9
                                        SymbolName = "Waist" & svDartType & "1L" & udtStyleText.LPocket
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "Waist" & svDartType & "1L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "2L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "3L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "Waist" & svDartType & "4L"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select
            End Select
        End If

    End Sub

#End Region

End Module
