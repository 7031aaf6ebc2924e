' Builds the back view of a peplum garment by placing named drawing symbols, all at the anchor
' point dpP0, through PlaceBackDrawingSymbolBP. Each symbol name is written to the shared
' SymbolName variable and then passed straight to the placer, so every assignment must sit
' directly before its call. GetPeplumBackDrawing draws the bodice top from udtStyle.BeltedBack and
' udtStyle.FDarts, and then the lower part from udtStyleText.PeplumStyle, iLength and, for the
' waistband style, the closure and neckline settings. GetPeplumBackDartsDrawing adds princess
' seams and waist darts or pleats from the back dart settings, and hands some cases to
' GetBackTorsoDartsDrawing.
Partial Module modDrawingsBack

    Private Sub GetPeplumBackDrawing()

        'place the drawing for belted and unbelted back
        If udtStyle.BeltedBack Then ' Put in waist area
            ' FDarts 11 selects the blouson bodice in both the belted and unbelted branches, and
            ' no fitted upper side is placed for it.
            If udtStyle.FDarts = 11 Then
                'place empire belted bodice
                SymbolName = "EmpireBlouson"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
                'place empire belted bodice with waistline
                SymbolName = "EmpireFittedWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' A MidriffStyle other than the three listed strings adds no midriff symbol, and
                ' the comparison is case-sensitive text matching.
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
            End If
        Else ' Unbelted, place at waistline
            ' Unbelted backs never draw a midriff. FDarts 11 gives only the Blouson symbol, and
            ' any other value gives the fitted waistline plus upper side.
            If udtStyle.FDarts = 11 Then
                'place empire unbelted bodice
                SymbolName = "Blouson"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Else
                'place empire unbelted bodice with waistline
                SymbolName = "FittedWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If

        'Place the lower side
        Select Case udtStyleText.PeplumStyle
            ' The lower part is chosen by exact PeplumStyle text, and an unmatched style places
            ' nothing below the bodice. Straight places FittedLowerSide before checking the
            ' length, so that symbol appears even when iLength is not 1, 2 or 3.
            Case "Straight"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Longer lengths stack the shorter tiers under the longer ones. For example,
                ' iLength 3 places StraightKnee, StraightLong and StraightLongHem, while iLength 1
                ' places only StraightShortHem.
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Unlike Straight, FittedLowerSide is placed here only at lengths 2 and 3, so the
            ' short gathered version consists of its one symbol alone.
            Case "Gathered"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightGatheredShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Follows the same pattern as Gathered: FittedLowerSide plus a circle-skirt symbol at
            ' lengths 3 and 2, and the short circle skirt alone at length 1.
            Case "Flounce"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "CircleSkirtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Graduated never places FittedLowerSide, and each length maps to exactly one symbol.
            Case "Graduated"
                Select Case iLength
                    Case 3
                        SymbolName = "GraduatedBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GraduatedBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "GraduatedBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Split ignores iLength and always places the single SplitPeplumBack symbol.
            Case "Split"
                SymbolName = "SplitPeplumBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Every valid length places FittedLowerSide, but it sits inside each case, so an
            ' iLength outside 1 to 3 places no lower symbols at all.
            Case "Pleated"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsPeplum"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Petal places exactly the same symbols as Straight for every length, including
            ' FittedLowerSide outside the length switch.
            Case "Petal"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Handkerchief follows the Gathered pattern: FittedLowerSide only at lengths 2 and 3,
            ' and the short version alone.
            Case "Handkerchief"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "HandkerchiefShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The waistband style ignores iLength. It always places PeplumWaistband, then adds a
            ' closure symbol chosen by the back closure code.
            Case "Waistband"
                'place the peplum waistband
                SymbolName = "PeplumWaistband"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' pull down closure at center
                Select Case udtStyle.BClosure
                    ' Only closure codes 1 to 4 add a symbol, and any other value leaves the plain
                    ' waistband.
                    Case 3
                        SymbolName = "SngPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ZipPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure 2 is the only case that places two symbols, a gusset followed by the
                    ' open waistband. The gusset variant switches to CrewBackGusset when either
                    ' BNeckline is 17 or CollarStyle is 29.
                    Case 2
                        'place the gusset
                        If udtStyle.BNeckline = 17 Or udtStyle.CollarStyle = 29 Then
                            SymbolName = "CrewBackGusset"
                        Else
                            SymbolName = "BackGusset"
                        End If
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        'place the open center waistband
                        SymbolName = "FOpenPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BOverlapPeplumWaistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' FittedLowerSide is placed for any length. The length cases then add front and back
            ' shirring tiers cumulatively, plus the matching straight hem.
            Case "Shirred"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' For example, iLength 2 places ShirredShort, ShirredKnee, ShirredBackShort and
                ' ShirredBackKnee, then StraightKnee and StraightKneeHem, which makes six symbols.
                ' iLength 1 places three symbols.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirredShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ShirredShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Scarf Hem maps each length to one back symbol and never places FittedLowerSide.
            Case "Scarf Hem"
                Select Case iLength
                    Case 3
                        SymbolName = "ScarfHemBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ScarfHemBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "ScarfHemBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Places princess seam lines first, then waist darts or pleats. Whether the darts come from
    ''' this method or from GetBackTorsoDartsDrawing depends on the dart count, the belted flag and
    ''' the BDarts code.
    ''' </summary>
    Friend Sub GetPeplumBackDartsDrawing()

        'place the back waist darts
        Select Case udtStyle.BDarts
            ' Only BDarts 1 to 4 draw a princess line. Code 4 adds PrincessPanel on top of
            ' ShoulderPrincess, and codes 5 to 9 draw nothing here but are checked again below.
            Case 1
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = "ArmscyePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3
                SymbolName = "BNecklinePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 4
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PrincessPanel"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        'place back waist pleats and waist darts
        Select Case udtStyle.BWaistPleats
            ' BWaistPleats is Boolean, so the True and False cases together cover every value.
            Case True
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        ' With one torso dart on a belted back, a fixed empire pleat symbol
                        ' replaces the delegated darts regardless of BDarts.
                        If udtStyle.BeltedBack = True Then
                            SymbolName = "EmpireUpperWaistPleats1"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' BDarts 4 is excluded from every call to GetBackTorsoDartsDrawing in
                            ' this method. For example, BDarts 4 with two torso darts draws only
                            ' the shoulder princess line and panel.
                            If udtStyle.BDarts <> 4 Then
                                GetBackTorsoDartsDrawing(True, False)
                            End If
                        End If
                    ' NumBTorsoDarts values outside 1 to 4 place no waist darts or pleats.
                    Case 2, 3, 4
                        If udtStyle.BDarts <> 4 Then
                            GetBackTorsoDartsDrawing(True, False)
                        End If
                End Select
            Case False
                Select Case udtStyle.FDarts
                    ' The empty case makes FDarts 11 place no back waist darts at all when pleats
                    ' are off, even though FDarts otherwise belongs to the front settings.
                    Case 11
                    Case Else
                        Select Case udtStyle.NumBTorsoDarts
                            ' With a single torso dart and no pleats, only BDarts 5 to 9 produce a
                            ' dart. So BDarts 1 to 4 with one dart draw just the princess line
                            ' from the first switch.
                            Case 1
                                If udtStyle.BeltedBack = True Then
                                    ' On a belted back the single dart is drawn locally as
                                    ' EmpireBodiceDart instead of being delegated.
                                    Select Case udtStyle.BDarts
                                        Case 5, 6, 7, 8, 9
                                            'place empire upper back dart
                                            SymbolName = "EmpireBodiceDart"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Else
                                    Select Case udtStyle.BDarts
                                        Case 5, 6, 7, 8, 9
                                            Call GetBackTorsoDartsDrawing(True, False)
                                    End Select
                                End If
                            ' Two to four darts go through the same BDarts 4 exclusion as the
                            ' pleated branch, so these counts behave identically whether or not
                            ' pleats are on.
                            Case 2, 3, 4
                                If udtStyle.BDarts <> 4 Then
                                    GetBackTorsoDartsDrawing(True, False)
                                End If
                        End Select
                End Select
        End Select

    End Sub

End Module
