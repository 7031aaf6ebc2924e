' Chooses and places the front dart symbols for a dress, jacket or coat drawing, then hands torso
' darts to other drawing procedures. The symbol is picked by udtStyle.FDarts and refined by waist
' fit, hemline sweep, length, armhole type, neckline, sleeve style and the style text in
' udtStyleText.UStyle. Every placement follows the same pattern: the shared SymbolName is set,
' then PlaceDrawingSymbolBP is called with it and dpP0. Most combinations that no branch matches
' place nothing. After the dart section, the torso darts are drawn by one of three procedures,
' chosen by garment type and style, but only when front torso darts are counted.
Option Explicit On

Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports CADEngineCameo.NET
Imports DevExpress.XtraBars

Partial Module modDrawings


#Region "Passing Variables"

#End Region

#Region "Darts"
    'These procedures are in order of Dart Link (except for those with no links) for easy editting

    Friend Sub GetDressFrontDartsDrawing()

        ' This runs first because iLength, one of the values passed here, is read later to choose
        ' among the flared French dart symbols.
        Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        'This procedure is called by Dress, Jacket and Coat
        'Front Darts
        Select Case udtStyle.FDarts
            Case 1 'Side Dart

                ' Necklines 20 and 33 place no side dart at all, whatever the waist fit.
                If udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 33 Then
                Else

                    'Need to account for different positions for different waist fits

                    Select Case udtStyle.WaistFit
                        ' Only waist fits 1 and 3 are handled, so any other WaistFit value draws
                        ' no side dart.
                        Case 1 'Fitted Waist
                            Select Case udtStyleText.UStyle 'Back to Front
                                ' A fitted Criss Cross style places nothing here.
                                Case "Criss Cross"
                                Case Else

                                    ' The right symbol goes before the left; each needs its own
                                    ' call because SymbolName is overwritten between placements.
                                    SymbolName = "SideDartR"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "SideDartL"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case 3 'Variable Waist
                            Select Case udtStyleText.UStyle
                                ' One Shoulder styles get only the right-hand dart, for both
                                ' flared and straight hemlines.
                                Case "One Shoulder"
                                    Select Case udtStyle.HemlineSweep
                                        Case 2 'Hemline Flared

                                            SymbolName = "SideDartUnfittedFlaredR"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        ' Every HemlineSweep value other than 2 is treated as
                                        ' straight here, unlike the French dart branch below.
                                        Case Else 'Hemline Straight

                                            SymbolName = "SideDartUnfittedStraightR"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                                Case Else

                                    Select Case udtStyle.HemlineSweep
                                        Case 2 'Hemline Flared

                                            SymbolName = "SideDartUnfittedFlaredR"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            SymbolName = "SideDartUnfittedFlaredL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else 'Hemline Straight

                                            SymbolName = "SideDartUnfittedStraightL"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            SymbolName = "SideDartUnfittedStraightR"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select
                    End Select

                End If

            ' As with the side dart, only waist fits 1 and 3 place a symbol.
            Case 2 'French Dart
                Select Case udtStyle.WaistFit
                    Case 1 'Fitted Waist

                                ' A fitted waist uses one French dart symbol whatever the hemline
                                ' or length.
                                SymbolName = "FrenchDart"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Variable Waist
                        ' Only sweeps 1 and 2 are matched here, so any other HemlineSweep value
                        ' places nothing under a variable waist.
                        Select Case udtStyle.HemlineSweep
                            Case 1 'Hemline Straight

                                SymbolName = "FrenchDartStraight"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'Hemline Flared
                                ' Example: WaistFit 3, HemlineSweep 2 and iLength 2 place
                                ' FrenchDartStFlaredKnee. An iLength outside 1 to 3 places no
                                ' French dart.
                                Select Case iLength
                                    Case 3 'Long
                                        SymbolName = "FrenchDartStFlaredLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Knee
                                        SymbolName = "FrenchDartStFlaredKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 'Short
                                        SymbolName = "FrenchDartStFlaredShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select
                End Select
            Case 3 'Princess
                Select Case udtStyle.SleeveStyle
                    ' Sleeve styles 22 and 23 draw the princess lines through the torso dart
                    ' procedure rather than with a symbol. This call is separate from the torso
                    ' dart section at the end, which still runs on its own test.
                    Case 22, 23 '"Dolman"

                        ' ULength 2 with these sleeves draws nothing here.
                        If udtStyle.ULength = 2 Then
                        Else  'Long and Knee
                            Call GetFrontTorsoDartsDrawing(True, False)
                        End If

                    Case Else
                        ' For every other sleeve style only ULength 4 places a symbol here; other
                        ' lengths draw no princess symbol in this branch.
                        Select Case udtStyle.ULength
                            Case 4 'Short
                                ' Yoked short styles are skipped, so no PrincessShort symbol is
                                ' placed for them.
                                If udtStyleText.UStyle = "Yoked" Then
                                Else
                                    SymbolName = "PrincessShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End If
                        End Select
                End Select
            Case 4 'Shoulder

                Select Case udtStyleText.UStyle
                    ' One Shoulder styles use the right-only shoulder dart; every other style uses
                    ' the plain one.
                    Case "One Shoulder"

                        SymbolName = "ShoulderDartR"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShoulderDart"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            Case 5 'Armscye

                ' Only armhole types 1 and 4 are matched, so a casual armscye (2) or any other
                ' type places no armscye dart.
                Select Case udtStyle.ArmholeType

                    Case 1 'Armscye
                        Select Case udtStyleText.UStyle
                            Case "One Shoulder"

                                SymbolName = "ArmscyeDartR"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyeDart"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case 4 'Sleeveless

                        SymbolName = "SleevelessArmscyeDart"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 6 'Neckline

                ' Pleated (24) and shirred (25) necklines replace the dart with their own symbol;
                ' every other neckline value gets the ordinary neckline dart.
                If udtStyle.FNeckline = 24 Then 'Pleated

                    SymbolName = "PleatedNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ElseIf udtStyle.FNeckline = 25 Then 'Shirred
                    SymbolName = "ShirredNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "NecklineDart"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 7 'Center Front

                If udtStyleText.UStyle <> "Twist" Then 'This style is an exception and is handled in GetCriss sub
                    SymbolName = "CenterDart"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' This branch can place up to three symbols in three independent steps: an empire line
            ' by length, a shoulder detail by style, and a short-length finish. Example: ULength
            ' 4, UStyle "Sundress" and FNeckline 22 place EmpirePrincess, SunSqNeckPrincess and
            ' PrincessShort, in that order.
            Case 8 'Princess Waist
                Select Case udtStyle.ULength
                    Case 0, 1, 4 'Most Dress lengths and short Jacket
                        SymbolName = "EmpirePrincess" 'the sub should take care of the closure (which is fed in) and bypass the front
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyleText.UStyle
                    ' Ballet with a neckline other than 2 or 3 places no shoulder detail.
                    Case "Ballet"
                        Select Case udtStyle.FNeckline
                            Case 2 'Scoop

                                SymbolName = "OffShoulderScoopShoulder"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'V

                                SymbolName = "OffShoulderVShoulder"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Sundress" 'Harmony style with Princess instead of Empire
                        ' Sundress necklines other than 3 and 22 place no shoulder detail.
                        Select Case udtStyle.FNeckline 'Draw Shoulder Detail
                            Case 3 'V Neck

                                SymbolName = "SunVNeckPrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 22 'Square Neck

                                SymbolName = "SunSqNeckPrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' Bandeau places no shoulder line. Yoked uses the yoke version only when
                        ' FYoke is set; with FYoke unset it falls through to ShoulderPrincess.
                        ' With And, both operands are evaluated every time.
                        If udtStyleText.UStyle = "Bandeau" Then
                        ElseIf udtStyleText.UStyle = "Yoked" And udtStyle.FYoke Then
                            SymbolName = "YokeShoulderPrincess"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else

                            SymbolName = "ShoulderPrincess"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' The short finish is added after the shoulder detail for any style at ULength 4.
                If udtStyle.ULength = 4 Then

                    SymbolName = "PrincessShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 9 'Armscye Princess Waist
                Select Case udtStyleText.UStyle
                    ' Wrap Dress places no empire line, only the armhole princess symbol matching
                    ' types 1, 2 or 4.
                    Case "Wrap Dress"

                        Select Case udtStyle.ArmholeType
                            Case 1 'Armscye

                                SymbolName = "ArmscyePrincessWrap"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Casual Armscye
                                SymbolName = "CasualArmscyePrincessWrap"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Sleeveless

                                SymbolName = "SleevelessArmscyePrincessWrap"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Ballet"
                        ' Ballet adds the empire line only for lengths 1 and 4, not length 0 as in
                        ' the other styles.
                        Select Case udtStyle.ULength
                            Case 1, 4 '"Short To Long"

                                SymbolName = "EmpirePrincess" 'the sub should take care of the closure (which is fed in) and bypass the front
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The off-shoulder detail here uses the armscye variants, unlike the
                        ' shoulder variants in the Princess Waist branch.
                        Select Case udtStyle.FNeckline 'Draw Shoulder Detail
                            Case 2 'Scoop

                                SymbolName = "OffShoulderScoopArmscye"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'V

                                SymbolName = "OffShoulderVArmscye"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else

                        Select Case udtStyle.ULength
                            Case 0, 1, 4 'Most Dress lengths and short Jacket
                                SymbolName = "EmpirePrincess" 'the sub should take care of the closure (which is fed in) and bypass the front
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Unlike Wrap Dress, this list also matches armhole type 0 and gives it a
                        ' jumper symbol.
                        Select Case udtStyle.ArmholeType
                            Case 1 'Armscye

                                SymbolName = "ArmscyePrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Casual Armscye
                                SymbolName = "CasualArmscyePrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Sleeveless

                                SymbolName = "SleevelessArmscyePrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 0 'Jumper
                                SymbolName = "JumperArmscyePrincess"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

                ' This runs after the style selection, so the short finish is placed for every
                ' style at ULength 4, Wrap Dress and Ballet included.
                If udtStyle.ULength = 4 Then

                    SymbolName = "PrincessShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' The curved neckline princess line is placed unconditionally, between the optional
            ' empire line and the optional short finish.
            Case 12 'Curved Neckline Princess
                Select Case udtStyle.ULength
                    Case 0, 1, 4 'Most Dress lengths and short Jacket
                        SymbolName = "EmpirePrincess"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "NecklinePrincess"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)


                If udtStyle.ULength = 4 Then

                    SymbolName = "PrincessShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Panel styles pair each princess symbol with a panel counterpart. Lengths 0, 1 and 4
            ' get both empire symbols, and length 4 also gets both short symbols.
            Case 13 'Princess Panel
                Select Case udtStyle.ULength
                    Case 0, 1, 4 'Most Dress lengths and short Jacket
                        SymbolName = "EmpirePrincess"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "EmpirePrincessPanel"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


                Select Case udtStyle.ArmholeType
                    Case 1 'Armscye

                        SymbolName = "PrincessPanel"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Casual Armscye
                        SymbolName = "CasualPrincessPanel"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'Sleeveless

                        SymbolName = "SleevelessPrincessPanel"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 0 'Jumper
                        SymbolName = "JumperPrincessPanel"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The shoulder princess line is placed for every panel style, whatever the armhole
                ' type.
                SymbolName = "ShoulderPrincess"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                If udtStyle.ULength = 4 Then

                    SymbolName = "PrincessShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PrincessPanelShort"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' FDarts values 10 and 11, and any value outside those listed, also end up here and
            ' place no front dart.
            Case Else
                'No Front Darts
        End Select

        'Front Torso Darts
        Select Case giGarmentType
            ' Jumpsuits use their own torso dart procedure; every other garment type goes through
            ' the style check below. In both cases nothing is drawn unless NumFTorsoDarts is above
            ' zero.
            Case gtJumpsuit 'Jumpsuit
                If udtStyle.NumFTorsoDarts > 0 Then Call GetJumpsuitFrontTorsoDartsDrawing()
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            ' Wrap Dress passes True for both arguments, while the dolman princess
                            ' branch above passes True and False to the same procedure.
                            Call GetFrontTorsoDartsDrawing(True, True)
                        Case Else 'Dress, Jacket and Coat
                            Call GetDressFrontTorsoDartsDrawing()
                    End Select
                End If
        End Select

    End Sub
#End Region

End Module
