' Picks pocket symbols for the garment drawing from the current style selections and places them.
' It reads shared state: udtStyle holds numeric codes and udtStyleText holds the matching text
' labels, so both must hold the current selections before either method is called.
' GetUpperPocketDrawing places an upper-garment pocket. It then may add a lower-pocket symbol,
' depending on the upper style and on whether an upper pocket slot was set. GetPantsPocketDrawing
' places the pants, shorts or skort pocket. Every placement writes the block name into the shared
' SymbolName and passes it with dpP0 to PlaceDrawingSymbolBP, so all symbols go to the same point,
' and a label that matches no Case places nothing.
Imports ElraDor.modConstants
Imports ElraDor.modFunctionCalls
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modFunctions
Partial Module modDrawings
    'module variables

#Region "Upper Pocket Drawing"
    ''' <summary>
    ''' Places at most two symbols: one from the upper pocket slots, and one chosen by the upper
    ''' style or the lower pocket settings.
    ''' </summary>
    Friend Sub GetUpperPocketDrawing()

        ' Stays empty when no Pocket1 to Pocket8 code is above zero, and an empty label matches no
        ' Case below.
        Dim PocketStyle As String = ""
        ' Records that an upper pocket slot was set, not that a symbol was placed. It becomes True
        ' even when PocketStyle matches no Case, and it still suppresses the welt and zip pouch
        ' symbols of the special styles further down.
        Dim bPocketDrawn As Boolean = False

        'get pocket style
        If udtStyle.Pocket1 > 0 Then
            ' The lowest-numbered slot with a code above zero wins. For example, with Pocket3 = 5
            ' and Pocket6 = 2, Pocket3's label is used and Pocket6 is ignored.
            PocketStyle = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            PocketStyle = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            PocketStyle = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            PocketStyle = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            PocketStyle = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            PocketStyle = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            PocketStyle = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            PocketStyle = udtStyleText.Pocket8
        End If
        ' Slots 1 to 4 use the first label table and slots 5 to 8 the second. Because the chain
        ' above takes the lowest slot, PocketStyle always comes from slots 1 to 4 whenever any of
        ' them is set, so the table matches the slot that supplied the label.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
            bPocketDrawn = True
            ' Label table for slots 1 to 4, mapping each label to its block name.
            Select Case PocketStyle
                Case "Accordion"
                    SymbolName = "UAccordion"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Banded"
                    SymbolName = "UBanded"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Baseball"
                    SymbolName = "UBaseball"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bellows"
                    SymbolName = "UBellows"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Box"
                    SymbolName = "UBox"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Chevron"
                    SymbolName = "UChevron"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Cargo"
                    SymbolName = "UCargo"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Gathered"
                    ' The label "Gathered" maps to the block UPouch, so the label and the block
                    ' name do not match here.
                    SymbolName = "UPouch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Gusset"
                    SymbolName = "UGusset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "UHoodie"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    ' "Jeans" maps to the UJeansPatch block rather than a block named UJeans.
                    SymbolName = "UJeansPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Patch"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pointed"
                    SymbolName = "UPointed"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Round"
                    SymbolName = "URound"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scalloped"
                    SymbolName = "UScalloped"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tulip"
                    SymbolName = "UTulip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tucked"
                    SymbolName = "UTucked"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
        ElseIf udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            bPocketDrawn = True
            ' Label table for slots 5 to 8. Most shared labels give the same block as the first
            ' table. "Rectangle" reuses UPatch.
            Select Case PocketStyle
                Case "Rectangle"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Triangle"
                    SymbolName = "UTriangle"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Chevron"
                    SymbolName = "UChevron"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tucked"
                    ' The same label "Tucked" gives UTuckedFlap here but UTucked for slots 1 to 4.
                    SymbolName = "UTuckedFlap"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Round"
                    SymbolName = "URound"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bellows"
                    SymbolName = "UBellows"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tulip"
                    SymbolName = "UTulip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scalloped"
                    SymbolName = "UScalloped"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pointed"
                    SymbolName = "UPointed"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

        'Pocket symbols for specific styles
        Select Case udtStyleText.UStyle
            ' For these four upper styles, the lower pocket is drawn only when no upper slot was
            ' set. LPocket code 2 gives the welt and 1 the zip pouch; any other code places
            ' nothing.
            Case "Scarf Wrap", "Puzzle", "Deco", "Ribbing Inset"
                If bPocketDrawn = False Then
                    Select Case udtStyle.LPocket
                        Case 2  'welt symbol
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)


                        Case 1  'zip pouch symbol
                            SymbolName = "ZipPouchForBolero"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

            ' For Wrap Dress, the welt and zip pouch are suppressed by an upper pocket. Slash (8)
            ' and inseam (3 or 4) are placed regardless, so this style can end up with two
            ' symbols.
            Case "Wrap Dress"
                Select Case udtStyle.LPocket
                    Case 2  'welt symbol
                        If bPocketDrawn = False Then
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 1  'zip pouch symbol
                        If bPocketDrawn = False Then
                            SymbolName = "ZipPouchForBolero"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 8  'slash pocket symbol
                        SymbolName = "SlashPocket"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3, 4
                        'inseam symbol
                        SymbolName = "InseamPocket"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Yoga Top uses the same welt rule as the styles above but a different zip pouch
            ' block.
            Case "Yoga Top"
                Select Case udtStyle.LPocket
                    Case 2  'welt symbol
                        If bPocketDrawn = False Then
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 1  'zip pouch symbol
                        If bPocketDrawn = False Then
                            SymbolName = "ZipPouchForWrapShirt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select
            ' Every other upper style chooses the lower pocket by its text label and ignores
            ' bPocketDrawn. The numeric LPocket code only gates whether any lower pocket is drawn.
            Case Else

                'GET Lower POCKET IN DRAWING
                If udtStyle.LPocket > 0 Then
                    ' A label not listed here places nothing.
                    Select Case udtStyleText.LPocket
                        Case "Zip Pouch"
                            'Zip Pouch*** SYMBOL IS A BLOCK
                            SymbolName = "LZipPouch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Welt"
                            'welt pocket symbol ***SYMBOL IS A BLOCK CONSISTS OF TWO PARTS LWeltStraight, LWeltCurved
                            SymbolName = "LWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Slash"
                            'slash pocket symbol ***SYMBOL IS A BLOCK
                            SymbolName = "SlashPocket"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Inseam", "Control"
                            'inseam pocket symbol ***SYMBOL IS A BLOCK
                            Select Case udtStyle.WaistFit
                                Case 1  'Fitted
                                    Select Case udtStyle.HemlineSweep
                                        Case 1  'Straight
                                            SymbolName = "InseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2  'Flared
                                            SymbolName = "FlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Semi-fitted ignores HemlineSweep and always uses one block.
                                Case 2  'Semi-Fitted
                                    'Straight
                                    SymbolName = "SemiFittedInseamPocket"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' Not-fitted treats any sweep other than 2 as straight. So unlike
                                ' the fitted case, an unexpected sweep value still places a
                                ' symbol.
                                Case 3  'Not-Fitted
                                    Select Case udtStyle.HemlineSweep
                                        Case 2  'Flared
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else  'Straight
                                            SymbolName = "UnfittedInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select
                    End Select
                End If
        End Select

    End Sub
#End Region

#Region "Get Pants Pockets"
    ''' <summary>
    ''' Places at most one pants pocket symbol, chosen by the LPocket text label. Unlike the upper
    ''' method, it does not check the numeric LPocket code first.
    ''' </summary>
    Friend Sub GetPantsPocketDrawing()
        'Pants/Shorts pocket
        If udtStyle.SkortPanel = True Then  'skort version ***All blocks
            ' The skort branch has its own block names for most labels.
            Select Case udtStyleText.LPocket
                Case "Zip Pouch"
                    SymbolName = "SkortZipPouch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Welt"
                    SymbolName = "SkortWelt"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Slash"
                    ' Slash, Inseam/Control and Trouser share their blocks with the non-skort
                    ' branch.
                    SymbolName = "SlashPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Western"
                    ' The wrap shape label becomes part of the block name. For example, a
                    ' SkirtWrapShape of "Curved" gives "SkortCurvedWestern", so each shape selects
                    ' its own block; Scoop and Jeans below work the same way.
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Western"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scoop"
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Scoop"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Jeans"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Front Hip"
                    SymbolName = "SkortFrontHip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
        Else
            ' The non-skort branch covers pants, shorts and jumpsuits, with fixed block names.
            Select Case udtStyleText.LPocket
                Case "Front Hip"
                    SymbolName = "FrontHip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Zip Pouch"
                    SymbolName = "LZipPouch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Welt"
                    SymbolName = "LWelt"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Slash"
                    SymbolName = "SlashPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Inseam", "Control"
                    'change the symbol for panel pants
                    Select Case udtStyleText.LStyle
                        Case "Side Panel"  'change symbol for Panel Pants
                            ' Jumpsuits and pants get PanelPantInseamPocket, and any other garment
                            ' type gets PanelInseamPocket.
                            Select Case giGarmentType
                                Case gtJumpsuit, gtPants
                                    SymbolName = "PanelPantInseamPocket"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "PanelInseamPocket"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            SymbolName = "InseamPocket"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Western"
                    SymbolName = "WesternPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scoop"
                    SymbolName = "ScoopPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "JeansPocket"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If 'If udtStyle.SkortPanel = True Then

    End Sub
#End Region

End Module
