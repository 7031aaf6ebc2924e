' Chooses the named drawing symbols that make up the back view of a garment and places each one
' through PlaceBackDrawingSymbolBP at the same point, dpP0. Every symbol is therefore an overlay
' on the others rather than something positioned on its own. The choice is driven by shared module
' state: udtStyle, udtSetting and udtStyleText describe the style, giGarmentType picks the garment
' branch, and iLength picks the length variant. GetBackBoxPleatDrawing refreshes iLength through
' GetDrawingLength before testing it, whereas GetYokeBackDrawing never sets iLength and uses
' whatever value an earlier call left there. SymbolName is a shared scratch variable that is
' overwritten before every placement.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Draws the back yoke and then, when CbBoxPleat is set, the pleat pieces that go with that
    ''' yoke. The yoke symbol is picked by three nested keys in order: YokeSeam, then YokeStyle,
    ''' then ArmholeType. A combination with no matching Case places no yoke at all. For example,
    ''' YokeSeam 2 with YokeStyle 3 falls through the inner Select without placing anything. A
    ''' YokeSeam outside 1 to 5 also places no yoke, although the pleat part below still runs.
    ''' </summary>
    Private Sub GetYokeBackDrawing()
        Select Case udtStyle.YokeSeam
            Case 4
                SymbolName = "NecklineYokeBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The gathers symbol is a second overlay laid on the yoke that was just placed. A
                ' YokeGathers of zero or below leaves the plain yoke. Every yoke branch below
                ' follows this same yoke-then-gathers pattern.
                If udtSetting.YokeGathers > 0 Then
                    SymbolName = "NeckYokeBackGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' The chest seam ignores ArmholeType. Only YokeStyle 1, 2 or 3 picks a chest yoke, and
            ' YokeStyle 4 or any other value places none.
            Case 1
                Select Case udtStyle.YokeStyle
                    Case 1
                        SymbolName = "ChestYokeStraight"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestStraightGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "ChestYokeCurved"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestCurvedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        SymbolName = "ChestYokeVee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtSetting.YokeGathers > 0 Then
                            SymbolName = "ChestVeeGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' For YokeSeam 2, only YokeStyle 2 (curved) and 1 (vee) are handled. Within each,
            ' ArmholeType 2 and 3 pick the casual variant, 4 picks the sleeveless one, and any
            ' other value, including 0, picks the default shoulder yoke.
            Case 2
                Select Case udtStyle.YokeStyle
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    Case 1
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "CasualShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderCasualVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ShoulderSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderSleevelessVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ShoulderVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ShoulderveeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                End Select
            ' YokeSeam 3 and 5 share one set of armscye yokes, so changing a symbol name here
            ' changes the drawing for both seams.
            Case 3, 5
                Select Case udtStyle.YokeStyle
                    ' YokeStyle 4 is drawn with the straight armscye yoke, exactly like style 1.
                    Case 1, 4
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeStraightYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeStraightGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' Curved armscye yokes use the same armhole split as the straight ones: 2 and
                    ' 3 casual, 4 sleeveless, anything else default.
                    Case 2
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmCasualCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeCurvedYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeCurvedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    Case 3
                        Select Case udtStyle.ArmholeType
                            Case 2, 3
                                SymbolName = "ArmscyeCasualVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmCasualVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 4
                                SymbolName = "ArmscyeSleevelessVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmSleevelessVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else
                                SymbolName = "ArmscyeVeeYoke"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtSetting.YokeGathers > 0 Then
                                    SymbolName = "ArmscyeVeeGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
        End Select

        ' The pleat part runs after the yoke part and depends only on CbBoxPleat, not on whether a
        ' yoke symbol was actually placed above. It selects on YokeSeam a second time, so a new
        ' seam value must be added to both Selects to get both a yoke and its matching pleat.
        If udtStyle.CbBoxPleat Then
            Select Case udtStyle.YokeSeam
                ' For the chest seam, YokeStyle 2 and 3 both use the curved pleat. Every other
                ' value, including 1 and 4, uses the straight pleat. A single placement after End
                ' Select covers both choices.
                Case 1
                    Select Case udtStyle.YokeStyle
                        Case 2, 3
                            SymbolName = "YokePleatChestCurved"
                        Case Else
                            SymbolName = "YokePleatChestStraight"
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The waist pleat for YokeSeam 4 is always paired with the FOpenBJewel opening
                ' symbol; no other seam adds an opening symbol in this method.
                Case 4
                    SymbolName = "YokePleatWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "YokePleatCurved"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Seams 3 and 5 branch on the exact upper style text. "Dolman" gets a short dolman
                ' pleat, curved for YokeStyle 2 and 3. Any other text gets YokePleatCurved for
                ' styles 2 and 3 and YokePleatWaist otherwise. Any YokeSeam not listed here places
                ' no yoke pleat, but the extensions below are still drawn.
                Case 3, 5
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatDolmanCurvedShort"
                                Case Else
                                    SymbolName = "YokePleatDolmanShort"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            Select Case udtStyle.YokeStyle
                                Case 2, 3
                                    SymbolName = "YokePleatCurved"
                                Case Else
                                    SymbolName = "YokePleatWaist"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The short extension is placed for every length, and longer pieces are added to it
            ' rather than replacing it. With iLength 3 the result is BoxPleatExtShort plus
            ' BoxPleatExtLong. With iLength 2 it is the short piece plus BoxPleatExtKnee. With
            ' iLength 1 or any other value, only the short piece is placed.
            SymbolName = "BoxPleatExtShort"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Select Case iLength
                Case 3
                    SymbolName = "BoxPleatExtLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "BoxPleatExtKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' A HemShape of 2 adds one shirt-tail pleat extension sized by iLength: 1 short, 2
            ' knee, 3 long. Unlike the box pleat extensions above, an iLength outside 1 to 3 adds
            ' no shirt-tail piece.
            If udtStyle.HemShape = 2 Then
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtTailPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtTailPleatExtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirtTailPleatExtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

    End Sub


    ''' <summary>
    ''' Draws the back box, kick and side pleats for dresses, skirts, and the shared top, jacket and
    ''' sheath branch. Any other giGarmentType places nothing. For dresses and tops, the center-back
    ''' pleat here is skipped whenever BYoke is set. GetYokeBackDrawing draws its pleat pieces from
    ''' the same CbBoxPleat flag without testing BYoke.
    ''' </summary>
    Friend Sub GetBackBoxPleatDrawing()
        ' GetDrawingLength is called before anything else because every length-dependent Select
        ' below reads iLength. The other values passed to it are not read again in this method.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        Select Case giGarmentType
            Case gtDress
                ' The dress center-back pleat needs both no back yoke and CbBoxPleat. Each listed
                ' upper style places its back opening symbol and then its pleat. Bandeau and the
                ' bib top, halter and sundress group use the empire pleat. Tie Top, Strapped,
                ' Ballet and any unlisted style use the jewel pleat.
                If Not udtStyle.BYoke Then
                    If udtStyle.CbBoxPleat Then
                        Select Case udtStyleText.UStyle
                            Case "Bandeau"
                                SymbolName = "FOpenStrapless"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Bib Top", "Halter", "Sundress"
                                SymbolName = "FOpenSunSqNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Strapped", "Ballet"
                                SymbolName = "OpenStrappedScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Same cumulative rule as in the yoke branch: the short extension is
                        ' always placed, and the long or knee piece is added for iLength 3 or 2.
                        SymbolName = "BoxPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    End If
                End If
            ' Skirts test CFBoxPleat rather than CbBoxPleat and do not look at BYoke. The box,
            ' kick and side pleat flags are checked independently, so any combination of the three
            ' can be drawn together.
            Case gtSkirt
                If udtStyle.CFBoxPleat Then
                    Select Case udtStyleText.LStyle
                        Case "Jeans", "Hip Hugger"
                            SymbolName = "HipHuggerBoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Unlike dresses and tops, skirt extensions are exclusive: exactly one of
                    ' long, knee or short is placed. The short piece covers iLength 1 and any
                    ' unexpected value.
                    Select Case iLength
                        Case 3
                            SymbolName = "BoxPleatExtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BoxPleatExtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BoxPleatExtShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' The kick pleat name is chosen first and placed once after the Select, so a set
                ' flag always yields exactly one kick pleat symbol. Any iLength other than 2 and 3
                ' gives the short one.
                If udtStyle.BKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                        Case 2
                            SymbolName = "KickPleatKnee"
                        Case Else
                            SymbolName = "KickPleatShort"
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Skirt side pleats build up in layers. First comes the plain side pleat for the
                ' length. For the "Gored" lower style a princess piece is added, and for exactly
                ' two gores a panel piece is added as well. For example, iLength 2, "Gored" and
                ' NumGores 2 give SidePleatKnee, SidePleatPrincessKnee and SidePleatPanelKnee.
                ' NumGores 3 stops after the princess piece.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.LStyle
                                Case "Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If


            ' Tops, jackets and sheaths share one branch. The center-back pleat follows the dress
            ' rule of no back yoke plus CbBoxPleat. The side and kick pleats further down are
            ' tested outside that check, so they are drawn even when BYoke is set.
            Case gtTop, gtJacket, gtSheath
                If Not udtStyle.BYoke Then
                    If udtStyle.CbBoxPleat Then
                        ' "Peplum" uses the waistband pleat only when BeltedBack is set and the
                        ' jewel pleat otherwise. "Dress Shirt" uses the waist yoke pleat together
                        ' with the short shirt-tail extension, regardless of iLength.
                        Select Case udtStyleText.UStyle
                            Case "Peplum"
                                If udtStyle.BeltedBack Then
                                    SymbolName = "PeplumWaistbandBoxPleat"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "JewelBoxPleat"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case "Dress Shirt"
                                SymbolName = "YokePleatWaist"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ShirtTailPleatExtShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "JewelBoxPleat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Back openings for tops come from a separate Select after the pleat, the
                        ' reverse of the dress order, where the opening is placed first. Upper
                        ' styles not listed here get no opening symbol.
                        Select Case udtStyleText.UStyle
                            Case "Tie Top"
                                SymbolName = "FOpenScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Sundress"
                                SymbolName = "FOpenSunSqNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case "Peasant"
                                SymbolName = "FOpenPeasant"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The cumulative short extension applies here too, so a "Dress Shirt" ends
                        ' up with both ShirtTailPleatExtShort and BoxPleatExtShort.
                        SymbolName = "BoxPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength
                            Case 3
                                SymbolName = "BoxPleatExtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BoxPleatExtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
                ' Tops use BDarts rather than the lower style text to add inner side pleat pieces.
                ' Any BDarts from 1 to 4 adds the princess piece, and BDarts 4 also adds the panel
                ' piece. A BDarts of 0 or above 4 leaves only the plain side pleat.
                If udtStyle.SsBoxPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2, 3, 4
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' This test is a separate Select rather than a Case in the one above,
                            ' so that BDarts 4 receives both the princess and the panel pieces.
                            Select Case udtStyle.BDarts
                                Case 4
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2, 3, 4
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.BDarts
                                Case 4
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SidePleatShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.BDarts
                                Case 1, 2, 3, 4
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case udtStyle.BDarts
                                Case 4
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' Same kick pleat selection as for skirts. It is placed last, after any side pleat
                ' symbols, and it does not depend on BYoke or CbBoxPleat.
                If udtStyle.BKickPleat Then
                    Select Case iLength
                        Case 3
                            SymbolName = "KickPleatLong"
                        Case 2
                            SymbolName = "KickPleatKnee"
                        Case Else
                            SymbolName = "KickPleatShort"
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
    End Sub


End Module
