' Builds the back view of a jumpsuit on the gsDrawBackCAD canvas from the current style settings
' in udtStyle and udtStyleText. The canvas is hidden and cleared first. Pieces are then layered in
' a fixed order: armhole, yokes and panels, style-specific symbols, darts, upper side seams,
' waistline, neckline, pants and sleeve. Most pieces are named symbols placed at the shared anchor
' dpP0 through the shared SymbolName variable, and the rest come from the other Get...BackDrawing
' routines. Finally the selection is cleared, the canvas is shown again and the view is zoomed.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no parameters and returns nothing. Every choice is read from udtStyle and
    ''' udtStyleText, so those must hold the current garment's settings before this is called.
    ''' </summary>
    Friend Sub GetJumpsuitBackDrawing()
        'Draws back jumpsuit

        'Clear screen
        gsDrawBackCAD.Visible = False
        ' The canvas stays hidden from here until the end, so every piece below is drawn onto a
        ' blank, invisible drawing and shown only once the whole back is complete.
        gsDrawBackCAD.ClearDrawing()

        'Draw armhole style
        GetArmholeStyleBackDrawing()

        'Draw yokes
        Select Case udtStyleText.UStyle
            'NOTE Dolman here
            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Kimono"
                ' Yokes and panel seams are added only for these five styles. BYoke and a nonzero
                ' PanelStyle are checked independently, so both can be drawn together.
                If udtStyle.BYoke = True Then    'Yoke
                    GetYokeBackDrawing()
                End If
                If udtStyle.PanelStyle <> 0 Then    'Panel style
                    GetPanelStyleBackDrawing()
                End If
        End Select

        ' Only the first matching style runs. Styles not listed here, such as Classic or Sundress,
        ' add no extra symbol at this step.
        Select Case udtStyleText.UStyle
            Case "Ballerina"
                SymbolName = "CrissCrossNoDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Shoulder Cut Out"
                SymbolName = "ShoulderCutOutBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Shoulder Drape"
                ' SleeveLenOption 1 to 4 picks the drape symbol from short to long. Any other
                ' value places no drape symbol.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "ShoulderDrapeBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShoulderDrapeBackElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShoulderDrapeBackMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShoulderDrapeBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Only WaistFit 3 gives the unfitted lower side. Every other value, including 0,
                ' falls to the fitted one.
                Select Case udtStyle.WaistFit
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The hem shape is drawn for Shoulder Drape only when TrainStyle is 0.
                If udtStyle.TrainStyle = 0 Then
                    GetHemShapeBackDrawing()
                End If
            Case "Infinity"
                SymbolName = "InfinityBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Halter"
                SymbolName = "Halter"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Dolman places the Kimono symbol first and then layers its own Dolman symbol on top.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Ballet"
                ' CollarStyle 0 and 23 draw the same pieces. CollarStyle 29 and 15 swap the sleeve
                ' facing for ribbing or a collar with short straps. Any other value draws nothing
                ' here.
                Select Case udtStyle.CollarStyle
                    Case 0
                        ' The facing is added only when SleeveStyle exceeds 1. The long tie straps
                        ' are placed either way.
                        If udtStyle.SleeveStyle > 1 Then
                            SymbolName = "OffShoulderFacingSleeve"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "TieStrapsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 23
                        If udtStyle.SleeveStyle > 1 Then    'Sleeve
                            SymbolName = "OffShoulderFacingSleeve"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "TieStrapsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 29
                        SymbolName = "OffShoulderRibbing"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "TieStrapsShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "OffShoulderCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "TieStrapsShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Bandeau"
                SymbolName = "Bandeau"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The princess symbol is layered over the basic Bandeau only when BDarts is
                ' exactly 1.
                If udtStyle.BDarts = 1 Then     'Bandeau only
                    SymbolName = "BandeauPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Strapped"
                SymbolName = "WideStraps"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'Draw darts
        GetDressBackDartsDrawing()

        'Draw upper side seams
        Select Case udtStyle.ULength
            ' ULength 3 uses the plain upper side for its WaistFit. For any other length,
            ' SleeveStyle 22 or 23 switches to the Kimono variants, Infinity takes an empire lower
            ' side instead, and the remaining styles use the plain upper sides.
            Case 3
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                Select Case udtStyle.SleeveStyle
                    Case 22, 23
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "KimonoFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoSemiFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoUnFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' For Infinity in this branch, where ULength is never 3, a length of 2
                        ' places the empire lower side. Length 1 or any other value places no side
                        ' symbol.
                        If udtStyleText.UStyle = "Infinity" Then
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    SymbolName = "EmpireLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SemiFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

        'Draw waist line  
        Select Case udtStyle.ULength
            ' Length 1 draws only the natural waistline matching WaistFit, and length 3 draws only
            ' the empire one. Length 2 draws both plus an optional midriff treatment. Any other
            ' ULength draws no waistline.
            Case 1
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2
                ' A MidriffStyle other than these three exact texts adds no midriff symbol, but
                ' the two waistlines below are still drawn.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Each WaistFit places the natural waistline first and then the matching empire
                ' line. For example, WaistFit 2 gives SemiFittedWaistline followed by
                ' EmpireSemiFittedWaistline.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "EmpireFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        'Draw neckline
        Select Case udtStyleText.UStyle
            ' Infinity gets a crotch symbol in place of a neckline. The four styles listed below
            ' share the bandeau routine, and any unlisted style uses the general neckline routine.
            Case "Infinity"
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Sundress"
                GetSundressBackDrawing()
            Case "Halter"
                GetHalterNecklineBackDrawing()
            Case "Bandeau", "Ballerina", "Shoulder Drape", "One Shoulder"
                GetBandeauBackDrawing()
            Case Else
                GetNecklineBackDrawing()
        End Select

        'Draw pants
        GetJumpsuitPantsBackDrawing()

        'Draw sleeve
        If udtStyle.SleeveStyle > 0 Then
            ' SleeveStyle 0 draws no sleeve. Any positive value hands over to the sleeve routine,
            ' which runs after the pants so it is the last piece placed.
            GetSleeveBackDrawing()
        End If
        ' Clears any selection left after the placements before the canvas is shown. The result
        ' goes to the shared ReturnVal and is not checked here.
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        ' The drawing becomes visible only now, after every piece is placed, and the zoom then
        ' runs on the finished drawing.
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
