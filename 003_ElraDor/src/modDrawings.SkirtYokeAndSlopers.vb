' Chooses which named drawing symbols to place for a garment. It reads the style choices held in
' the shared udtStyle and udtStyleText records, puts each chosen name in the shared SymbolName
' field and passes it to PlaceDrawingSymbolBP at the point dpP0. GetSkirtYokeDrawing adds skirt
' pieces for a yoke and a length code, and GetPeplumFrontDarts adds a bodice dart followed by
' torso darts or pleats. Neither of these clears the canvas, so both add to whatever the caller
' has already drawn. GetSloperDrawing is the one method here that resets the front canvas
' gsDrawFrontCAD: it hides and clears it, places the sloper, shows and zooms it, then calls
' GetSloperBackDrawing.
Imports ElraDor.modFunctionCalls
Imports ElraDor.modStructures

Partial Module modDrawings

#Region "Skirt Drawings"
    '--------------------------  GetSkirtYokeDrawing  ----------------------------
    ' This procedure gets the yoke skirt for the given style.
    '----------------------------------------------------------------------------
    Private Sub GetSkirtYokeDrawing(ByVal iLength As Integer)

        ' The yoke code picks the skirt family, and values outside 1 to 7 place nothing. In each
        ' branch iLength 2 selects the knee symbols and 3 selects the long ones; the swept yokes 1
        ' and 3 place both knee and long outlines for length 3, while yokes 2, 4, 5 and 6 place
        ' only the long one.
        Select Case udtStyle.LYoke
            Case 1
                ' HemlineSweep 1, 2 or 3 picks the straight, flared or tapered outline, and any
                ' other sweep value places nothing for this yoke.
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
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select
            ' For length 2 or 3 this yoke places exactly one symbol, and any other length places
            ' none.
            Case 2
                Select Case iLength
                    Case 2
                        SymbolName = "DropGatheredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "DropGatheredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' This yoke layers independent Select blocks inside each sweep branch: the sweep
            ' outline first, then princess lines, then panel lines when NumGores is 2. Example:
            ' sweep 1, NumGores 2 and iLength 3 place StraightLong, StraightKnee, PrincessKnee,
            ' PrincessLong, PrincessPanelKnee and PrincessPanelLong, six symbols in that order.
            Case 3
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
                        ' Panel lines are added only for exactly two gores, and any other NumGores
                        ' leaves just the outline and princess lines.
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
                    ' The flared sweep under this yoke adds one drop-flared princess symbol and
                    ' does not look at NumGores, so no panel symbols are placed here.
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
                    Case 3
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TaperedKnee"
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
                        ' Same two-gore rule as in the straight sweep above.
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

            Case 4
                Select Case iLength
                    Case 2
                        SymbolName = "DropPleatedKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "DropPleatedLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5
                Select Case iLength
                    Case 2
                        SymbolName = "HandkerchiefKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HandkerchiefLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The knee zip extension is placed for any iLength, even values other than 2 or 3.
                ' The long extension is added only for length 3, so a long handkerchief skirt gets
                ' three symbols: HandkerchiefLong and both extensions.
                SymbolName = "SkirtZipExtensionKnee"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                If iLength = 3 Then
                    SymbolName = "SkirtZipExtensionLong"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 6
                Select Case iLength
                    Case 2
                        SymbolName = "SideDrapeFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SideDrapeFrontLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 7
                Select Case iLength
                    Case 3
                        SymbolName = "CircleSkirtLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Case Else makes the knee circle skirt the result for every length other than
                    ' 3, including 0 or 1. The other yokes place nothing for such lengths.
                    Case Else
                        SymbolName = "CircleSkirtKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub
#End Region

#Region "Slopers and Sloper Darts"
    '-------------------------  GetSloperDrawing ----------------------
    ' This procedure gets the default sloper drawing.
    '------------------------------------------------------------------
    Friend Sub GetSloperDrawing()

        ' Hiding and clearing first means symbols from an earlier style do not remain, and the
        ' canvas stays hidden while the pieces are added.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' UStyle is compared as text with the three names. A style matching none of them places no
        ' front symbol, yet the canvas is still shown and zoomed, and the back drawing is still
        ' produced.
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                SymbolName = "FittingTop"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' FDarts 1 adds the side dart on top of the fitting top, and other dart codes
                ' leave the plain top.
                If udtStyle.FDarts = 1 Then
                    SymbolName = "SideDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Fitting Skirt"
                Select Case udtStyle.WaistFit
                    ' WaistFit 2 or 3 selects the unfitted piece, and every other value, including
                    ' 0 or 1, falls through to the fitted piece.
                    Case 2, 3
                        SymbolName = "UnfittedSkirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedSkirtFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Fitting Pants"
                Select Case udtStyle.WaistFit
                    ' Same WaistFit rule as for the skirt.
                    Case 2, 3
                        SymbolName = "UnfittedPantsFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedPantsFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Deselection and zoom come after all front symbols are placed, so they act on the
        ' finished front drawing before the back is produced.
        ReturnVal = gsDrawFrontCAD.DeSelectAll
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        '  Get the back sloper drawing.
        GetSloperBackDrawing()

    End Sub

    '------------------------- GetPeplumFrontDarts  --------------------------
    ' This procedure gets the front darts.
    '--------------------------------------------------------------------------
    Friend Sub GetPeplumFrontDarts()

        '  Set the drawing darts based on the darts.
        Select Case udtStyle.FDarts
            ' The first stage picks at most one bodice dart shape from FDarts. Codes not listed
            ' here, such as 3, 10 or 11, place no dart symbol.
            Case 1
                ' The side dart is left out when the front neckline code is 20 or 33.
                If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 33 Then
                    SymbolName = "SideDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 2
                ' Only WaistFit 1 and 3 draw a French dart. WaistFit 2 or any other value leaves
                ' this dart code with no bodice symbol.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FrenchDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FrenchDartStraight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4
                SymbolName = "ShoulderDart"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 5
                SymbolName = "ArmscyeDart"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 6
                ' Necklines 24 and 25 replace the neckline dart with the pleated or shirred neck
                ' symbol, and any other neckline gets the plain dart.
                If udtStyle.FNeckline = 24 Then
                    SymbolName = "PleatedNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ElseIf udtStyle.FNeckline = 25 Then
                    SymbolName = "ShirredNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "NecklineDart"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 7
                SymbolName = "CenterDart"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 8
                SymbolName = "ShoulderPrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 9
                SymbolName = "ArmscyePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 12
                SymbolName = "NecklinePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' This is the only FDarts code that places two symbols in this stage.
            Case 13 '   Shoulder princess & princess panel dartc
                SymbolName = "ShoulderPrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' The second stage adds torso darts or pleats, split first by FWaistPleats and then by
        ' NumFTorsoDarts. A count outside 1 to 4 adds nothing in either branch.
        If udtStyle.FWaistPleats = True Then
            Select Case udtStyle.NumFTorsoDarts
                Case 1 ' Waist Pleats
                    ' A belted front gets the empire pleat symbol in place of the call to
                    ' GetFrontTorsoDartsDrawing. An unbelted front makes that call unless FDarts
                    ' is 13.
                    If udtStyle.BeltedFront = True Then
                        SymbolName = "EmpireUpperWaistPleats1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        If udtStyle.FDarts <> 13 Then GetFrontTorsoDartsDrawing(True, False)
                    End If

                Case 2, 3, 4 'Front Dart(s)
                    ' Every FDarts code except 13 reaches this call, including codes that placed
                    ' no bodice dart in the first stage.
                    If udtStyle.FDarts <> 13 Then GetFrontTorsoDartsDrawing(True, False)
            End Select
        Else
            Select Case udtStyle.NumFTorsoDarts
                Case 1 ' Front Pleats
                    ' With no waist pleats and one torso dart, only FDarts 1, 2, 4, 5, 6 and 7 add
                    ' anything here, and codes 8, 9, 12 and 13 add nothing. Example: FDarts 8,
                    ' unbelted, with one torso dart places only ShoulderPrincess. With two torso
                    ' darts it also calls GetFrontTorsoDartsDrawing through the branch below.
                    If udtStyle.BeltedFront = True Then
                        Select Case udtStyle.FDarts
                            Case 1, 2, 4, 5, 6, 7
                                SymbolName = "EmpireBodiceDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        Select Case udtStyle.FDarts
                            Case 1, 2, 4, 5, 6, 7
                                GetFrontTorsoDartsDrawing(True, False)
                        End Select
                    End If
                Case 2, 3, 4 'Front Dart(s)
                    If udtStyle.FDarts <> 13 Then GetFrontTorsoDartsDrawing(True, False)
            End Select
        End If

    End Sub
#End Region

End Module
