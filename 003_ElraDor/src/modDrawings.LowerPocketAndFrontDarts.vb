' Chooses which named drawing symbols to place for a garment's lower pocket and front darts, based
' on the shared style records udtStyle and udtStyleText. Each branch assigns the module-level
' SymbolName and then calls PlaceDrawingSymbolBP with dpP0, so every symbol is anchored at the
' same point and later placements are drawn over earlier ones. GetFrontDartsDrawing first passes
' iLength to GetDrawingLength, then reads it to choose short, knee or long variants. Any style
' value that no branch matches places nothing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modDrawings


    ''' <summary>
    ''' Picks the lower pocket symbol from the pocket's style text. For most pocket types, WaistFit
    ''' 1, 2 and 3 select the plain, SemiFitted-prefixed and Unfitted-prefixed symbol. A pocket text
    ''' with no matching Case, or a WaistFit outside 1–3, places nothing and leaves SymbolName as it
    ''' was.
    ''' </summary>
    Friend Sub GetLowerPocketDrawing()
        ' The pocket type is matched by its exact text, so a label spelled differently in
        ' udtStyleText falls through and draws no pocket.
        Select Case udtStyleText.LPocket
            Case "Zip Pouch"
                ' Zip Pouch, Welt and Slash each use a single symbol, whatever the waist fit or
                ' length.
                SymbolName = "LZipPouch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Welt"
                SymbolName = "LWelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                SymbolName = "SlashPocket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Front Hip"
                ' Front Hip is the only pocket that also depends on ULength. The values 0, 3 and 4
                ' use the Jmp-prefixed set and every other value uses the plain set. Example:
                ' ULength 3 with WaistFit 2 places JmpSemiFittedFrontHip, while ULength 1 with
                ' WaistFit 2 places SemiFittedFrontHip.
                Select Case udtStyle.ULength
                    Case 0, 3, 4
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "JmpFrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "JmpSemiFittedFrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "JmpUnfittedFrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedFrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedFrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Inseam and Control share the same three inseam symbols, so they draw identically.
            Case "Inseam", "Control"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "InseamPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedInseamPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedInseamPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Trouser, Western, Scoop and Jeans all follow the same WaistFit 1/2/3 rule, each with
            ' its own symbol family.
            Case "Trouser"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "TrouserPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedTrouserPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedTrouserPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Western"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "WesternPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedWesternPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWesternPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Scoop"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "ScoopPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedScoopPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedScoopPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' This is the final pocket type; any other pocket text reaches End Select and draws
            ' nothing.
            Case "Jeans"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "JeansPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedJeansPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedJeansPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub

    '==============================================================================
    '   Deal with Front Dart Stitches
    '
    '==============================================================================
    Friend Sub GetFrontDartsDrawing()
        ' iLength is passed to GetDrawingLength before anything below reads it. In this method, 2
        ' selects knee-length symbols, 3 selects long ones, and other values fall to short
        ' variants or to nothing, depending on the branch.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' Scarf Wrap takes its own branch. For it, the general dart table, the princess hem pass
        ' that follows it, and the torso darts are all skipped.
        If udtStyleText.UStyle = "Scarf Wrap" Then
            Select Case udtStyle.FDarts
                ' For a scarf wrap, a side dart is a single SideDartShort with no left/right pair
                ' and no length variant.
                Case 1
                    SymbolName = "SideDartShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 8  'Waist Line Front Princess
                    ' Each length places two symbols: the style line for this princess type plus
                    ' the ScarfWrapPrincess hem piece for the same length. iLength 2 gives Knee, 3
                    ' gives Long, and any other value, including 0 and 1, gives Short.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapShoulderPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapShoulderPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapShoulderPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' This follows the same length rule as Case 8, but with the armscye-starting style
                ' line. The ScarfWrapPrincess hem piece is still shared.
                Case 9 'Armscye Front Princess
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapArmscyePrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapArmscyePrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapArmscyePrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Case 12 is the neck-starting princess. It follows the same length rule and uses
                ' the same shared hem piece.
                Case 12
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapNeckPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ScarfWrapNeckPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfWrapNeckPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For a scarf wrap, FDarts 10 and 11, and any unlisted value, place no dart
                ' symbol.
                Case 10 'Bias Front Princess
                Case 11 'Bust to Waist Princess
            End Select
        Else
            ' This first Select places the dart or seam that matches FDarts. The second Select
            ' further down adds hem-length princess pieces for the princess values, and torso
            ' darts come last.
            Select Case udtStyle.FDarts
                Case 1   'Side Dart
                    ' WaistFit 1 and 2 use the fitted side darts. WaistFit 3 uses the unfitted set
                    ' chosen by HemlineSweep. Any other WaistFit places no side dart.
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            Select Case udtStyleText.UStyle
                                ' Criss Cross draws no side dart at all.
                                Case "Criss Cross"
                                Case "One Shoulder"
                                    ' For One Shoulder, CollarStyle 12 or 22 keeps only the right
                                    ' side dart. Any other collar gets both sides, the same as the
                                    ' Case Else below.
                                    If udtStyle.CollarStyle = 12 Or udtStyle.CollarStyle = 22 Then
                                        SymbolName = "SideDartR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "SideDartR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SideDartL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                                    SymbolName = "SideDartR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SideDartL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 'Side Dart Unfitted
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    ' HemlineSweep 2 picks the flared unfitted dart and every
                                    ' other sweep value picks the straight one. One Shoulder draws
                                    ' only the right side.
                                    Select Case udtStyle.HemlineSweep
                                        Case 2
                                            SymbolName = "SideDartUnfittedFlaredR"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SideDartUnfittedStraightR"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    ' Other styles draw both sides. The flared pair is placed
                                    ' right then left, and the straight pair left then right.
                                    Select Case udtStyle.HemlineSweep
                                        Case 2
                                            SymbolName = "SideDartUnfittedFlaredR"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "SideDartUnfittedFlaredL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "SideDartUnfittedStraightL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "SideDartUnfittedStraightR"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select
                    End Select
                Case 2  'French Dart
                    ' French dart: WaistFit 1 or 2 uses one fitted symbol. WaistFit 3 needs
                    ' HemlineSweep 1 (straight) or 2 (flared, by length). HemlineSweep 3, or an
                    ' iLength outside 1–3 on the flared path, places nothing.
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            SymbolName = "FrenchDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            Select Case udtStyle.HemlineSweep
                                Case 1
                                    SymbolName = "FrenchDartStraight"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FrenchDartStFlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FrenchDartStFlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "FrenchDartStFlaredShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                Case 3   'Shoulder Princess
                    ' Shoulder princess is skipped entirely for SleeveStyle 22 or 23.
                    Select Case udtStyle.SleeveStyle
                        Case 22, 23

                        Case Else
                            ' Tops also skip the seam for the listed upper styles and for
                            ' FNeckline 20. Every other garment type places it without those
                            ' checks.
                            Select Case giGarmentType
                                Case gtTop
                                    Select Case udtStyleText.UStyle
                                        Case "Yoked", "Jumper", "Tie Top", "Criss Cross"

                                        Case Else
                                            Select Case udtStyle.FNeckline
                                                Case 20

                                                Case Else
                                                    ' The seam is built from stacked pieces.
                                                    ' PrincessShort is always placed, iLength 2 adds
                                                    ' PrincessKnee, and iLength 3 adds both PrincessKnee
                                                    ' and PrincessLong, so a long garment gets three
                                                    ' symbols.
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
                                            End Select
                                    End Select
                                Case Else
                                    ' Non-top garments use the same stacked Short/Knee/Long rule
                                    ' as the top branch above.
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
                            End Select
                    End Select
                Case 4   'shoulder Dart
                    ' Unlike the side dart, a One Shoulder style with CollarStyle 12 or 22 gets no
                    ' shoulder dart at all. Other collars get only the right-side version, and
                    ' other styles get the plain ShoulderDart.
                    Select Case udtStyleText.UStyle
                        Case "One Shoulder"
                            If (udtStyle.CollarStyle <> 22) And (udtStyle.CollarStyle <> 12) Then
                                SymbolName = "ShoulderDartR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            SymbolName = "ShoulderDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 5  'armscye dart
                    ' An armscye dart is drawn only for ArmholeType 1 (with the same One Shoulder
                    ' collar rule as the shoulder dart) or ArmholeType 4. Other armhole types
                    ' place nothing.
                    Select Case udtStyle.ArmholeType
                        Case 1
                            Select Case udtStyleText.UStyle
                                Case "One Shoulder"
                                    If (udtStyle.CollarStyle <> 22) And (udtStyle.CollarStyle <> 12) Then
                                        SymbolName = "ArmscyeDartR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else
                                    SymbolName = "ArmscyeDart"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            SymbolName = "SleevelessArmscyeDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 6   'neckline Dart
                    ' FNeckline 24 and 25 replace the neckline dart with a pleat or shirring
                    ' symbol. Every other neckline gets the standard dart.
                    If udtStyle.FNeckline = 24 Then 'Pleated Neckline
                        SymbolName = "PleatedNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf udtStyle.FNeckline = 25 Then 'Shirred Neckline
                        SymbolName = "ShirredNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "NecklineDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 7   'center Dart
                    Select Case udtStyleText.UStyle
                        ' The Twist style draws no center dart.
                        Case "Twist"
                        Case Else
                            SymbolName = "CenterDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 8  'Waist Line Front Princess
                    ' EmpirePrincess is placed for every style here, before the style-specific
                    ' upper line.
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.UStyle
                        Case "Sundress"
                            ' A Sundress adds an upper line only for FNeckline 3 or 22. Any other
                            ' neckline leaves just EmpirePrincess.
                            Select Case udtStyle.FNeckline
                                Case 3
                                    SymbolName = "SunVNeckPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 22
                                    SymbolName = "SunSqNeckPrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        ' Bandeau adds nothing beyond EmpirePrincess.
                        Case "Bandeau"
                        Case Else
                            ' For other styles, a front yoke that evaluates True switches the
                            ' shoulder line to the yoke version.
                            If udtStyle.FYoke Then
                                SymbolName = "YokeShoulderPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "ShoulderPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select

                Case 9  'Armscye Front Princess
                    ' Armscye princess: a Wrap Dress places only the armhole-specific wrap line
                    ' and no EmpirePrincess. ArmholeType values other than 1, 2 and 4 leave a Wrap
                    ' Dress with no front princess line from this Select.
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            Select Case udtStyle.ArmholeType
                                Case 1
                                    SymbolName = "ArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "CasualArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SleevelessArmscyePrincessWrap"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Ballet"
                            ' Ballet places EmpirePrincess, then an off-shoulder line only for
                            ' FNeckline 2 or 3.
                            SymbolName = "EmpirePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "OffShoulderScoopArmscye"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderVArmscye"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            ' Other styles place EmpirePrincess plus a line chosen by ArmholeType,
                            ' where 0 selects the Jumper variant. ArmholeType 3 and unlisted
                            ' values add no armhole line.
                            SymbolName = "EmpirePrincess"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.ArmholeType
                                Case 1
                                    SymbolName = "ArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "CasualArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SleevelessArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 0
                                    SymbolName = "JumperArmscyePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 12  'Neckline Front Princess
                    ' Neckline princess always places exactly these two symbols. Its hem pieces
                    ' come from the second Select below.
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                    SymbolName = "NecklinePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 13  'Princess Panel
                    ' Princess panel layers its pieces in order: EmpirePrincess,
                    ' EmpirePrincessPanel, an armhole-specific panel line, ShoulderPrincess, then
                    ' panel hem pieces chosen by sweep and length.
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)


                    SymbolName = "EmpirePrincessPanel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.ArmholeType
                        Case 1
                            SymbolName = "PrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CasualPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleevelessPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 0
                            SymbolName = "JumperPrincessPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "ShoulderPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' HemlineSweep 1 or 3 stacks panel pieces cumulatively, as the shoulder
                    ' princess does. HemlineSweep 2 places one flared piece for knee or long
                    ' lengths and nothing for iLength 1.
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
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
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' After the main Select, every front princess value gets hem-length princess pieces.
            ' For FDarts 13, these go on top of the panel pieces above. Example: with HemlineSweep
            ' 1, iLength 3 and HemShape not 2, a princess panel ends with
            ' PrincessPanelShort/Knee/Long and then PrincessShort/Knee/Long.
            Select Case udtStyle.FDarts
                Case 8, 9, 12, 13  'Front Princess
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            ' HemShape 2 switches to shirt-tail pieces, which are not stacked like
                            ' the plain ones. Example: HemlineSweep 1, iLength 3 and HemShape 2
                            ' place only PrincessShirtTailFrontShort and
                            ' PrincessShirtTailFrontLong, whereas any other HemShape places
                            ' PrincessShort, PrincessKnee and PrincessLong.
                            Select Case udtStyle.HemShape
                                Case 2
                                    SymbolName = "PrincessShirtTailFrontShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailFrontKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailFrontLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2
                            ' A flared sweep places a single piece for the length: PrincessShort
                            ' for 1 and the Flared variants for 2 and 3. Any other iLength places
                            ' nothing.
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
            ' Torso darts are added last, only on the non-scarf-wrap path, and only when the count
            ' is above zero. A zero or negative count skips them.
            If udtStyle.NumFTorsoDarts > 0 Then
                GetFrontTorsoDartsDrawing(True, True)
            End If
        End If
    End Sub


End Module
