' Builds the panel-style part of a garment drawing by picking named drawing symbols from the
' current style settings and placing each one at the shared point dpP0 through
' PlaceDrawingSymbolBP. The choice follows a decision tree. PanelStyle picks a crossed or an inset
' panel, and InsetPanel picks the side or front layout. ULength, the Ruching flag, giGarmentType
' and iLength then add more symbols on top. The module-level SymbolName is overwritten just before
' every placement, so each call gets the name set on the line above it. This routine only reads
' udtStyle, giGarmentType, iLength and dpP0, so they must be set before it runs.
Imports System.Data.SqlServerCe
Imports PLUSManaged

Partial Module modDrawings

    ''' <summary>
    ''' Nothing is removed or returned. Each matching branch adds another symbol at the same anchor,
    ''' so the drawing is the combination of every piece placed.
    ''' </summary>
    Private Sub GetPanelStyleDrawing()
        ' PanelStyle values other than 1 and 2 place nothing.
        Select Case udtStyle.PanelStyle
            Case 1 'CrossedPanel
                SymbolName = "CrossedPanel"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' ULength values 0, 1 and 4 add the empire overlay, while 2 and 3 leave the
                ' crossed panel alone.
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Only jumpsuits get the crotch symbol.
                Select Case giGarmentType
                    Case gtJumpsuit 'Pant
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 2 'Inset Panel
                ' Only InsetPanel 2 selects the side layout; every other value, not just 0 and 1,
                ' reaches Case Else.
                Select Case udtStyle.InsetPanel

                    Case 2 ' Side Panel
                        SymbolName = "PrincessPanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.ULength
                            Case 0, 1, 4
                                SymbolName = "EmpirePrincessPanel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Example: a dress with ULength 4 and ruching on gets PrincessPanel,
                        ' EmpirePrincessPanel, PrincessPanelShort, SideRuchingShort, then
                        ' SideRuchingWaist from the next block, in that order.
                        If giGarmentType = gtDress And udtStyle.ULength = 4 Then
                            SymbolName = "PrincessPanelShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'place ruching if any
                            If udtStyle.Ruching Then
                                SymbolName = "SideRuchingShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                        ' This block applies to every garment type: lengths 0, 1 and 4 take the
                        ' waist ruching, 2 and 3 the empire ruching, and any other value adds
                        ' none.
                        If udtStyle.Ruching Then
                            Select Case udtStyle.ULength
                                Case 0, 1, 4
                                    SymbolName = "SideRuchingWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2, 3
                                    SymbolName = "SideRuchingEmpire"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' Tops build a cumulative length ladder from iLength, which is separate
                        ' from udtStyle.ULength.
                        If giGarmentType = gtTop Then 'dress
                            If udtStyle.Ruching Then
                                SymbolName = "SideRuchingShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' iLength 2 adds the knee piece and 3 adds knee then long, so
                                ' iLength 3 yields Short, Knee and Long; any other value stops at
                                ' Short.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "SideRuchingKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SideRuchingKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SideRuchingLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                            ' The panel outline ladder is placed for every top, whether or not
                            ' ruching is on.
                            SymbolName = "PrincessPanelShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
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
                        End If


                    ' The front layout mirrors the crossed branch, with InsetPanelFront in place
                    ' of CrossedPanel, then adds ruching.
                    Case Else ' Front Panel (0 & 1)
                        ' Place Front Panel
                        SymbolName = "InsetPanelFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case giGarmentType
                            Case gtJumpsuit 'Pant
                                SymbolName = "PantCrotch"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        'Place Empire Waist
                        Select Case udtStyle.ULength
                            Case 0, 1, 4
                                SymbolName = "EmpirePrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        'Place Ruching Style
                        If udtStyle.Ruching Then
                            ' ULength 2 or 3 gives empire ruching, 1 gives the ruched panel alone,
                            ' and 4 gives the ruched panel plus short front ruching; 0 adds no
                            ' ruching here.
                            Select Case udtStyle.ULength
                                Case 2, 3
                                    SymbolName = "InsetPanelEmpireRuching"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "RuchedInsetPanel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RuchedInsetPanel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FrontRuchingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                        ' For tops, the front ruching symbols are placed again together with the
                        ' iLength ladder, regardless of ULength.
                        If giGarmentType = gtTop Then 'dress
                            'draw front ruching
                            If udtStyle.Ruching Then
                                SymbolName = "RuchedInsetPanel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FrontRuchingShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FrontRuchingKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FrontRuchingKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FrontRuchingLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                            ' The princess outline is placed for every top, ruched or not, and
                            ' iLength extends it as in the side layout.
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
                        End If
                End Select
        End Select
    End Sub


End Module
