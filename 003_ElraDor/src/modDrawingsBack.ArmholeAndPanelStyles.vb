' Places armhole and panel symbols on the back drawing of a garment, choosing symbol names from
' the shared style records udtStyle and udtStyleText and from giGarmentType. Each chosen name is
' first stored in the shared SymbolName variable and then passed with dpP0 to
' PlaceBackDrawingSymbolBP, so each assignment must come before its call. A single style can stack
' several symbols, such as upper and lower arm halves or short, knee and long panel pieces.
Imports ElraDor.modConstantsGarment
Imports ElraDor.modConstantsSettings
Imports ElraDor.modStructures


Partial Module modDrawingsBack

    ''' <summary>
    ''' Decides in three levels: the back neckline first, then the style text, then ArmholeType. A
    ''' style places at most two symbols here.
    ''' </summary>
    Friend Sub GetArmholeStyleBackDrawing()

        ' Both tests must pass, so a tank-top or slip sleeve style places no armhole symbol at
        ' all.
        If Not (udtStyle.SleeveStyle = SleeveConstants.SLEEVE_TANKTOP) And Not (udtStyle.SleeveStyle = SleeveConstants.SLEEVE_SLIP) Then
            Select Case (udtStyle.BNeckline)

                Case NecklineConstants.BACK_SQUARE

                    SymbolName = "ClassicUpperArm"

                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "ClassicLowerArm"

                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case NecklineConstants.BACK_BEVELED

                    ' Relies on the numeric order of the sleeve constants: only values greater
                    ' than SLEEVE_NONE get the upper arm.
                    If udtStyle.SleeveStyle > SleeveConstants.SLEEVE_NONE Then
                        SymbolName = "ClassicUpperArm"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    ' A beveled-back "Sundress" gets no lower arm, so it may end up with no
                    ' armhole symbol at all.
                    If udtStyleText.UStyle <> "Sundress" Then
                        SymbolName = "ClassicLowerArm"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case Else

                    Select Case (udtStyleText.UStyle)

                        ' These styles are matched here only so they place nothing and skip the
                        ' ArmholeType choice below.
                        Case "Bandeau", "Yoga Top", "Ballerina", "Infinity", "Shoulder Drape", "One Shoulder"

                        Case "Shoulder Cut Out"

                            SymbolName = "ClassicUpperArm"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "ClassicLowerArm"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case "Ballet", "Strapped"

                            SymbolName = "ClassicLowerArm"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            ' ArmholeType values 2 and 3 share one symbol, and any value outside 1
                            ' to 5 places nothing.
                            Select Case (udtStyle.ArmholeType)

                                Case 1 'Classic

                                    SymbolName = "Classic"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2, 3  'Casual/Regular

                                    SymbolName = "Casual"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4

                                    ' With ArmholeType 4, only the exact style text "Tank" picks
                                    ' the tank symbol; every other style text gets "Sleeveless".
                                    Select Case (udtStyleText.UStyle)

                                        Case "Tank"

                                            SymbolName = "TankBack"

                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else

                                            SymbolName = "Sleeveless"

                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case 5

                                    SymbolName = "StraightArm"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Does anything only for a BODICE panel style with INSETPANEL; INSETNONE and any other inset
    ''' value place no symbol.
    ''' </summary>
    Private Sub GetPanelStyleBackDrawing()

        If udtStyle.PanelStyle = PanelConstants.BODICE Then

            Select Case (udtStyle.InsetPanel)

                Case InsetPanelConstants.INSETNONE  'None

                Case InsetPanelConstants.INSETPANEL

                    SymbolName = "PrincessPanel"

                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The empire princess panel is added over the base panel only for no skirt,
                    ' to-waist or mini lengths.
                    Select Case (udtStyle.ULength)

                        Case SkirtLengthConstants.SKIRT_NONE,
                            SkirtLengthConstants.SKIRT_TOWAIST,
                            SkirtLengthConstants.SKIRT_MINI

                            SymbolName = "EmpirePrincessPanel"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    ' A mini dress adds the short panel piece. With ruching it also adds short
                    ' side ruching, on top of the waist ruching placed below.
                    If (giGarmentType = GarmentTypeConstants.GARMENT_DRESS) And (udtStyle.ULength = SkirtLengthConstants.SKIRT_MINI) Then
                        SymbolName = "PrincessPanelShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.Ruching Then
                            SymbolName = "SideRuchingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                    ' Lengths other than the five listed place no ruching here. For example, a
                    ' mini dress with ruching gets both "SideRuchingShort" above and
                    ' "SideRuchingWaist" here.
                    If udtStyle.Ruching Then

                        Select Case (udtStyle.ULength)

                            Case SkirtLengthConstants.SKIRT_NONE,
                                SkirtLengthConstants.SKIRT_TOWAIST,
                                SkirtLengthConstants.SKIRT_MINI

                                SymbolName = "SideRuchingWaist"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case SkirtLengthConstants.SKIRT_TOHIP,
                                SkirtLengthConstants.SKIRT_TOKNEE

                                SymbolName = "SideRuchingEmpire"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    End If

                    ' For slips, the pieces stack by iLength, a shared value not set in this
                    ' routine. Length 2 adds the knee piece, and length 3 adds the knee and long
                    ' pieces. Any other value leaves only the short piece.
                    If giGarmentType = GarmentTypeConstants.GARMENT_SLIP Then

                        If udtStyle.Ruching Then
                            SymbolName = "SideRuchingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' Ruching stacks the same way as the panels below. With ruching and
                            ' iLength 3, this places SideRuchingShort, then SideRuchingKnee, then
                            ' SideRuchingLong.
                            Select Case iLength

                                Case 2
                                    SymbolName = "SideRuchingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "SideRuchingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "SideRuchingLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If

                        SymbolName = "PrincessPanelShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The short panel above is always placed for slips. For example, iLength 2
                        ' yields PrincessPanelShort plus PrincessPanelKnee.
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

                    End If

            End Select

        End If


    End Sub

End Module
