' Picks the back-view drawing symbols for a garment from the shared style records udtStyle and
' udtStyleText and places them on the back drawing canvas. Nested Select Case blocks test the yoke
' type, hem sweep, length code and gore count. Each match writes the shared SymbolName field and
' then passes it to PlaceBackDrawingSymbolBP at point dpP0, so symbols placed one after another
' overlay at the same origin. The sloper routine hides and clears gsDrawBackCAD before it places
' its symbol, then deselects, shows and zooms it; the skirt routine does none of this and only
' adds to whatever is already drawn.
Partial Module modDrawingsBack

#Region "Skirts"
    ''' <summary>
    ''' iLength is a length code. Most branches act only on 2 (knee) or 3 (long), so any other value
    ''' places nothing except under LowSkirtHip. A yoke type not listed below also leaves the canvas
    ''' unchanged.
    ''' </summary>
    Private Sub GetSkirtYokeBackDrawing(ByVal iLength As Integer)
        Select Case udtStyle.LYoke
            Case styLYoke.SlightlyFlatHip
                Select Case udtStyle.HemlineSweep
                    Case styHemSweep.Straight
                        Select Case iLength
                            Case 2
                                ' Each branch sets SymbolName first, because that shared field is
                                ' the value handed to the placement call on the next line.
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' For a long straight skirt, the long outline is placed and then
                                ' the knee outline over it. The flared and tapered branches place
                                ' their two symbols knee first.
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case styHemSweep.Fullness
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case styHemSweep.Tapered
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' DropGathered ignores HemlineSweep and places exactly one symbol, chosen by length
            ' alone.
            Case styLYoke.DropGathered
                Select Case iLength
                    Case 2
                        SymbolName = "DropGatheredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "DropGatheredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' A DeepHip yoke builds up to three layers for each sweep: the sweep's base outline,
            ' then princess-seam symbols, then panel symbols when the gore count asks for them.
            Case styLYoke.DeepHip
                Select Case udtStyle.HemlineSweep
                    Case styHemSweep.Straight 'straight sweep
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' This second Select runs on the same iLength right after the base
                        ' outline, adding the princess lines on top. For iLength 3 it places four
                        ' symbols before the gore check.
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.NumGores
                            ' A gore count of 0 or 1 adds no panel symbol, and so does any count
                            ' above 2, since only Case 2 has a body.
                            Case 0, 1
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessPanelLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' The flared sweep adds a single drop-flared princess symbol per length
                    ' instead of the knee-plus-long pair. It has no gore-count check, so NumGores
                    ' has no effect here.
                    Case styHemSweep.Fullness ' flared sweep
                        Select Case iLength
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "DropFlaredPrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropFlaredPrincessLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The tapered sweep follows the same layering as the straight sweep, with
                    ' tapered outlines as the base.
                    Case styHemSweep.Tapered
                        Select Case iLength
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TaperedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.NumGores
                            Case 0, 1
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessPanelKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessPanelLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' DropPleated, DropHanky and DropDrape each map the length code straight to one symbol
            ' and ignore the sweep.
            Case styLYoke.DropPleated
                Select Case iLength
                    Case 2
                        SymbolName = "DropPleatedKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "DropPleatedLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case styLYoke.DropHanky
                Select Case iLength
                    Case 2
                        SymbolName = "HandkerchiefKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HandkerchiefLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case styLYoke.DropDrape
                Select Case iLength
                    Case 2
                        SymbolName = "SideDrapeBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SideDrapeBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' LowSkirtHip is the only case with Case Else. Length 3 gives the long circle skirt,
            ' while 2 and every other value, including 0, fall back to the knee version.
            Case styLYoke.LowSkirtHip
                Select Case iLength
                    Case 3
                        SymbolName = "CircleSkirtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CircleSkirtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
#End Region

#Region "Fit Pattern Drawings"
    ''' <summary>
    ''' Redraws the back canvas from scratch for a fitting garment, placing one symbol chosen by the
    ''' style text and, for skirts and pants, by WaistFit.
    ''' </summary>
    Friend Sub GetSloperBackDrawing()
        ' The canvas stays hidden while it is cleared and the new symbol is placed, and is shown
        ' again only after the symbol is in and deselected.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()
        ' The style text is matched as exact strings. Any other value leaves the cleared canvas
        ' empty, yet it is still made visible and zoomed below.
        Select Case udtStyleText.UStyle 'Select the Jersey Type
            Case "Fitting Top"
                SymbolName = "FittingTopBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Fitting Skirt"
                Select Case udtStyle.WaistFit
                    ' WaistFit 2 or 3 selects the unfitted outline. Every other value, including
                    ' 0, falls to the fitted back symbol.
                    Case 2, 3
                        SymbolName = "UnfittedSkirt"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedSkirtBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Fitting Pants"
                Select Case udtStyle.WaistFit
                    ' Pants use the same WaistFit split as skirts, with separate unfitted and
                    ' fitted back symbols.
                    Case 2, 3
                        SymbolName = "UnfittedPantsBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedPantsBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' The result of deselecting everything is stored in the shared ReturnVal and is not
        ' checked here.
        ReturnVal = gsDrawBackCAD.DeSelectAll
        gsDrawBackCAD.Visible = True
        ' Zooming runs after the canvas is shown again, so the view is fitted to whatever was
        ' placed, or to an empty drawing when no style matched.
        gsDrawBackCAD.ZoomAllTool()
    End Sub
#End Region

End Module
