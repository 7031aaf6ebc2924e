' The routines below draw by setting the module-level SymbolName and then passing it, with the
' anchor point dpP0, to PlaceDrawingSymbolBP. Every symbol therefore lands at the same anchor, and
' SymbolName keeps the last name placed after each routine returns.
Partial Module modDrawings
    ''' <summary>
    ''' Draws the front yoke seam in two independent passes. The first pass picks the yoke outline,
    ''' and any gathers overlay, from YokeSeam, YokeStyle and ArmholeType. The second pass, only
    ''' when CFBoxPleat is True, adds a centre-front box pleat that matches the yoke seam plus its
    ''' length extensions. Any combination not listed in a Select falls through and places nothing
    ''' for that pass.
    ''' </summary>
    Private Sub GetYokeFrontDrawing()
        ' The outer key is YokeSeam. Values outside 1 to 5 skip the whole first pass, with no yoke
        ' and no gathers, but still reach the box pleat check below.
        Select Case udtStyle.YokeSeam
            ' Only YokeStyle 1, 2 and 3 have a symbol here, and this branch never draws gathers.
            ' YokeStyle 4 or any other value places nothing.
            Case 5
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "TuxStraightYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TuxCurvedYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TuxVeeYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' One yoke symbol serves every YokeStyle under this seam. The gathers overlay is added
            ' only when YokeGathers is positive.
            Case 4
                SymbolName = "NecklineYoke"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The test is strictly greater than zero (0# is a Double literal). A setting of 0
                ' or a negative value suppresses the gathers symbol.
                If udtSetting.YokeGathers > 0# Then
                    SymbolName = "NeckYokeGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Each of the four YokeStyle values draws its own yoke and its own gathers overlay.
            ' YokeStyle 4 also branches on ArmholeType.
            Case 1
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "ChestYokeStraight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "ChestStraightGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "ChestYokeCurved"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "ChestCurvedGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        SymbolName = "ChestYokeVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "ChestVeeGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' The tie-front yoke variant depends on the armhole, but the gathers overlay
                    ' below is the same single symbol for all three variants.
                    Case 4
                        ' ArmholeType 2 and 3 share the casual variant and 4 takes the sleeveless
                        ' one. Every other value, including 1, 5 or 0, falls to Case Else and gets
                        ' the plain variant, so this Select always places exactly one yoke.
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualTieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessTieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "TieFrontGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Only YokeStyle 2 and 1 are handled under this seam, and their order in the Select
            ' has no effect. YokeStyle 3 or 4 places no yoke and no gathers here.
            Case 2
                Select Case udtStyle.YokeStyle
                    Case 2
                        ' Same three-way armhole split as above: 2 or 3 is casual, 4 is
                        ' sleeveless, anything else is the standard shoulder symbol. Each variant
                        ' has its own gathers overlay.
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderCasualCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderSleevelessCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 1
                        ' Mirrors the curved branch above, with the vee symbol set.
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderCasualVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderSleevelessVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ShoulderveeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
            ' Under this seam, YokeStyle 1 to 3 each split three ways on ArmholeType. YokeStyle 4
            ' repeats the tie-front handling used under seam 1.
            Case 3
                Select Case udtStyle.YokeStyle
                    Case 1
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Only the straight yoke under this seam also draws gathers when
                                ' FDarts equals 1, whatever the gathers setting. Example:
                                ' YokeGathers 0 and FDarts 1 still places the gathers symbol. With
                                ' YokeGathers 0 and FDarts 0, nothing is added. Both operands of
                                ' Or are evaluated; neither has side effects.
                                If udtSetting.YokeGathers > 0# Or udtStyle.FDarts = 1 Then
                                    SymbolName = "ArmStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Or udtStyle.FDarts = 1 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeStraightYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Or udtStyle.FDarts = 1 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' The curved variants draw gathers only from YokeGathers. The FDarts test used
                    ' for the straight yoke is not applied here.
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmCasualCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmSleevelessCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeCurvedYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmscyeCurvedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' The vee variants follow the same pattern as the curved ones: gathers depend
                    ' only on YokeGathers being positive.
                    Case 3
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmCasualVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmSleevelessVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeVeeYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0# Then
                                    SymbolName = "ArmscyeVeeGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' Identical to the tie-front block under seam 1. Both seams give the same
                    ' symbols for YokeStyle 4.
                    Case 4
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualTieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessTieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TieFrontYoke"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        If udtSetting.YokeGathers > 0# Then
                            SymbolName = "TieFrontGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select
        End Select
        ' The second pass runs after the yoke symbols are placed and does not depend on whether
        ' the first pass placed anything. It reads iLength as it stands; this routine never calls
        ' GetDrawingLength, so iLength must already hold a value from an earlier call.
        If udtStyle.CFBoxPleat = True Then
            ' The pleat top is chosen to follow the same YokeSeam. A seam value outside 1 to 5
            ' draws no pleat top but still gets the extension symbols below.
            Select Case udtStyle.YokeSeam
                Case 5
                    SymbolName = "YokePleatTuxedoWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    ' YokeStyle 2 and 3 share the curved pleat top. Style 1, 4 or any other value
                    ' gets the straight one.
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatChestCurved"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "YokePleatChestStraight"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' This seam draws the waist pleat top and also the FOpenJewel opening symbol. It
                ' is the only seam that adds a second symbol here.
                Case 4
                    SymbolName = "YokePleatWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "YokePleatCurved"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' The Dolman check compares the UStyle text label. Any other label, including
                    ' a variant spelling, uses the non-Dolman choice.
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            Select Case udtStyle.YokeStyle
                                ' Inside each style group, YokeStyle 2 or 3 picks the curved pleat
                                ' and anything else picks the straight/waist one.
                                Case 2, 3
                                    SymbolName = "YokePleatDolmanCurvedShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatDolmanShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatCurved"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "YokePleatWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select
            ' The short extension is always drawn, and a longer piece is layered on top for some
            ' lengths. Example: iLength 3 places BoxPleatExtShort and BoxPleatExtLong. iLength 2
            ' places the short and knee pieces. iLength 1 or any other value places only the short
            ' piece.
            SymbolName = "BoxPleatExtShort"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            Select Case iLength
                Case 3
                    SymbolName = "BoxPleatExtLong"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "BoxPleatExtKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Draws centre-front box pleats, kick pleats and side pleats for garments without a front
    ''' yoke. The garment type picks which pleat flags are honoured. Dresses draw only the
    ''' centre-front box pleat, while skirts and tops can stack all three kinds. Garment types not
    ''' listed place nothing.
    ''' </summary>
    Friend Sub GetFrontBoxPleatDrawing()
        ' The length fields must be refreshed before any length Select below reads iLength. The
        ' same iLength is also what GetYokeFrontDrawing reads when drawing its pleat extensions.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        Select Case giGarmentType
            Case gtDress
                ' A dress with a front yoke draws nothing in this routine. Its kick and side pleat
                ' flags are not read in the dress branch either way.
                If udtStyle.FYoke = False Then
                    If udtStyle.CFBoxPleat = True Then
                        ' Each listed UStyle draws an opening symbol before the pleat. Bandeau,
                        ' Bib Top and Sundress pair with the empire pleat; Tie Top, Strapped and
                        ' Ballet pair with the jewel pleat. Unlisted labels get the jewel pleat
                        ' alone.
                        Select Case udtStyleText.UStyle
                            Case "Bandeau"
                                SymbolName = "StraplessStraightFrontSeam"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Bib Top", "Sundress"
                                SymbolName = "FOpenSunSqNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Strapped", "Ballet"
                                SymbolName = "OpenStrappedScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "JewelBoxPleat"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Same additive extension rule as the yoke pleat: the short piece always,
                        ' plus the long piece for iLength 3 or the knee piece for iLength 2.
                        SymbolName = "BoxPleatExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
            ' Skirts ignore FYoke. The three pleat flags are checked independently, so a skirt can
            ' draw a box pleat, a kick pleat and side pleats together.
            Case gtSkirt
                ' Unlike the dress and top branches, exactly one extension is placed here.
                ' Example: iLength 3 gives only BoxPleatExtLong, with no short piece beneath it,
                ' and any value other than 2 or 3 gives the short one.
                If udtStyle.CFBoxPleat = True Then
                    SymbolName = "BoxPleat"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleatExtShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Exactly one kick pleat symbol is drawn, sized by iLength. Values other than 3 or
                ' 2 use the short version.
                If udtStyle.FKickPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Side pleats draw a base symbol for the length. A "Gored" lower style adds the
                ' princess line, and a gore count of exactly 2 adds the panel line as well.
                ' Example: Gored with NumGores 2 at iLength 2 places SidePleatKnee,
                ' SidePleatPrincessKnee and SidePleatPanelKnee.
                If udtStyle.SsBoxPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Only NumGores 2 adds the panel symbol. Every other count,
                                    ' and any non-Gored style, stops at the base or princess
                                    ' symbol.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
            ' Tops, jackets and sheaths share one branch. The box pleat requires no front yoke,
            ' but the kick and side pleats below are drawn regardless of FYoke.
            Case gtTop, gtJacket, gtSheath
                If udtStyle.FYoke = False Then
                    If udtStyle.CFBoxPleat = True Then
                        ' Here the jewel pleat is placed first and the opening second, the reverse
                        ' of the dress branch. UStyle labels other than the three listed get the
                        ' pleat with no opening symbol.
                        SymbolName = "JewelBoxPleat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.UStyle
                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Sundress"
                                SymbolName = "StraplessVFrontSeam"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Peasant"
                                SymbolName = "FOpenPeasant"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The extension rule is additive, as for dresses: the short piece is
                        ' always drawn, and a long or knee piece is added for iLength 3 or 2.
                        SymbolName = "BoxPleatExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
                ' Kick pleat selection is the same as for skirts: one symbol per length, with
                ' short as the fallback.
                If udtStyle.FKickPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "KickPleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' For these garments the princess and panel side-pleat lines come from the FDarts
                ' code, not from a gored lower style. The length Select still picks the base
                ' symbol first.
                If udtStyle.SsBoxPleat = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Codes 8, 9, 12 and 13 add the princess line, and only 13 adds the
                            ' panel, so a panel never appears without a princess line. Example:
                            ' FDarts 12 gives SidePleatLong and SidePleatPrincessLong; FDarts 13
                            ' adds SidePleatPanelLong too.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Same FDarts rule as the long case, with the knee-length symbols.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Same FDarts rule again, with the short symbols, used for any iLength
                            ' other than 3 or 2.
                            Select Case udtStyle.FDarts
                                Case 8, 9, 12, 13
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.FDarts
                                Case 13
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Draws the armhole outline for the front view. The neckline code decides first, then the
    ''' upper-style label, then ArmholeType. Upper and lower arm halves are separate symbols, so
    ''' some styles draw only one half. Each path places at most two symbols, and some place none.
    ''' </summary>
    Friend Sub GetArmholeStyleDrawing()
        ' Sleeve styles 27 and 38 skip all armhole drawing. Both comparisons are evaluated because
        ' And does not short-circuit, which is harmless with plain field reads.
        If (udtStyle.SleeveStyle <> 27) And (udtStyle.SleeveStyle <> 38) Then
            Select Case udtStyle.FNeckline
                ' Both halves are drawn unconditionally, regardless of sleeve style or upper
                ' style.
                Case 23 'NoNeck
                    SymbolName = "ClassicUpperArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 22 'NoNeck w/ Armhole
                    ' The upper half needs a positive SleeveStyle, and the lower half is dropped
                    ' for Sundress. Example: SleeveStyle 0 with Sundress places nothing.
                    ' SleeveStyle 5 with another style places both halves.
                    If udtStyle.SleeveStyle > 0 Then
                        SymbolName = "ClassicUpperArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    If udtStyleText.UStyle <> "Sundress" Then
                        SymbolName = "ClassicLowerArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case Else
                    ' The upper-style label is consulted only when FNeckline is neither 22 nor 23.
                    Select Case udtStyleText.UStyle
                        ' The empty Case means these styles draw no armhole at all. Listing them
                        ' keeps them out of the ArmholeType fallback below.
                        Case "Criss Cross", "Bandeau", "Yoga Top", "Ballerina", "Infinity", "Shoulder Drape", "One Shoulder"
                        Case "Shoulder Cut Out"
                            SymbolName = "ClassicUpperArm"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ClassicLowerArm"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' These two styles draw only the lower half of the armhole.
                        Case "Ballet", "Strapped"
                            SymbolName = "ClassicLowerArm"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' Otherwise a single whole-armhole symbol is chosen by ArmholeType.
                            ' Types 2 and 3 share the casual outline. Values outside 1 to 5, such
                            ' as 0, place nothing.
                            Select Case udtStyle.ArmholeType
                                Case 1
                                    SymbolName = "Classic"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2, 3
                                    SymbolName = "Casual"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "Sleeveless"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "StraightArm"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If
    End Sub
End Module
