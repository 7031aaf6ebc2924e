' Picks the neckline and collar drawing symbols for a jumpsuit from the shared udtStyle record and
' places each one at the same point, dpP0, through PlaceDrawingSymbolBP. It works in three stages
' in a fixed order. First, closure-specific extras are placed for closure codes 10 and 11. Next,
' when CollarStyle is 0, a back pass and then a front pass are chosen from FNeckline; otherwise
' both passes are chosen from CollarStyle. A PantCrotch symbol is always placed at the end.
Option Strict Off
Option Explicit On
Imports ElraDor.modStructures

Partial Module modDrawings

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads udtStyle and dpP0 and writes SymbolName,
    ''' all of them state held outside this method, so udtStyle must be filled in before
    ''' SetupJumpsuit calls it. Every placement sets SymbolName and then passes it, together with
    ''' dpP0, to PlaceDrawingSymbolBP. SymbolName therefore holds the last symbol placed when the
    ''' method returns. Any code that matches no Case places nothing and raises no error.
    ''' </summary>
    Friend Sub GetJumpsuitNecklineDrawing()
            '****************************************************************************
            'PURPOSE:   Gets the Neckline Drawing for the Jumpsuit
            'CALLED BY: SetupJumpsuit
            '****************************************************************************

            'BACK OF GARMENT

            'cowl front drop
            Select Case udtStyle.UClosure
                ' This closure block runs before and independently of the CollarStyle test, so its
                ' symbols add to whatever the neckline or collar passes place later. For example,
                ' UClosure 11 with FNeckline 1 and BNeckline 17 places BackJewel and JewelForJewel
                ' here and then places both again in the back neckline pass. Closure codes other
                ' than 10 and 11 add nothing here.
                Case 11
                    'on back of mandarin, do we draw in front?
                    SymbolName = "BackJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "JewelForJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DiagonalJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' ULength 2 and 3 choose the empire version of the diagonal line. Every other
                    ' length, including 0 or unset, falls to the waist version, so exactly one of
                    ' the two is placed for closure 11.
                    Select Case udtStyle.ULength
                        Case 2, 3
                            SymbolName = "DiagonalEmpire"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "DiagonalWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Closure 10 places only a single vee front line, with no jewel symbols. It uses
                ' the same ULength split as closure 11: 2 or 3 gives VeeFrontEmpire, and anything
                ' else gives VeeFrontWaist.
                Case 10
                    Select Case udtStyle.ULength
                        Case 2, 3
                            SymbolName = "VeeFrontEmpire"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "VeeFrontWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select


            ' CollarStyle 0 means no collar, so the drawing is built from the neckline codes. Any
            ' nonzero value, including codes that match no collar Case, takes the Else branch and
            ' skips the neckline symbols entirely.
            If udtStyle.CollarStyle = 0 Then
                ' Back pass for the plain neckline. The back shape is keyed on FNeckline, the
                ' front neckline code. BNeckline only decides whether a jewel overlay is added on
                ' top of the chosen back shape.
                Select Case udtStyle.FNeckline
                    ' Four FNeckline codes share the jewel back. The list order here differs from
                    ' the front pass (1, 24, 25, 31), but the same four codes are covered in both.
                    Case 31, 25, 24, 1 'Jewel
                        SymbolName = "BackJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' The overlay is added only for BNeckline 1 or 17; any other back neckline
                        ' code leaves the back shape alone. The same two-value test repeats below
                        ' for scoop, V, curved vee, sweetheart, Taj, square, triangle and keyhole.
                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 2 'Scoop
                        SymbolName = "BackScoop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 3 'VNeck
                        SymbolName = "BackVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 16 'Curved Vee
                        SymbolName = "BackCurvedVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Boat and veeboat place a back shape but never a jewel overlay, whatever
                    ' BNeckline holds. The same is true for funnel, 15, draped, 34, 35, lapel,
                    ' shawl and 14 below.
                    Case 4 ' Boat (Dakota)
                        SymbolName = "BackBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17 ' Veeboat
                        SymbolName = "BackVeeBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 'SweetHeart
                        SymbolName = "BackSweetheart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForSweetheart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Taj has its own back shape but reuses the sweetheart overlay symbol, so
                    ' FNeckline 5 and 27 draw the same overlay when BNeckline is 1 or 17.
                    Case 27 'Taj
                        SymbolName = "BackTaj"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForSweetheart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 6 'Square
                        SymbolName = "BackSquare"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Funnel, 15 and 8 place one symbol each with no BNeckline check. Code 8
                    ' places DrapedNeck here, and the front pass places DrapedNeck again for the
                    ' same code.
                    Case 7 'Funnel
                        SymbolName = "BackFunnel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "ZipBuiltUp"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8 'drapedneck
                        SymbolName = "DrapedNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 9 'Triangle
                        SymbolName = "BackTriangle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForTriangle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Keyhole reuses the triangle overlay, JewelForTriangle, rather than a
                    ' keyhole-specific one. The single-diamond front code 18 reuses it as well.
                    Case 10 'Keyhole
                        SymbolName = "BackKeyhole"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                            SymbolName = "JewelForTriangle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Codes 34 and 35 each have a matching front symbol in the front pass,
                    ' FOpenShelley and FOpenSally.
                    Case 34
                        SymbolName = "BackShelley"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 35
                        SymbolName = "BackSally"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 11 'lapel
                        SymbolName = "BackLapel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The shawl back depends on ShawlType, and for ShawlType 3 also on NotchShape.
                    ' ShawlType outside 1 to 4, or ShawlType 3 with NotchShape outside 1 to 3,
                    ' places no back symbol. The front pass and collar code 27 repeat this same
                    ' two-level choice.
                    Case 12 'Shawl
                        Select Case udtStyle.ShawlType
                            Case 1 'Shawl
                                SymbolName = "BackShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BackWingShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'NOtched shawl
                                Select Case udtStyle.NotchShape
                                    Case 1 'Vee
                                        SymbolName = "BackVNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Square
                                        SymbolName = "BackSquareNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Round
                                        SymbolName = "BackRoundNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 4
                                SymbolName = "BackScallopedShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 14 appears only in this back pass; the front pass has no Case 14, so a
                    ' band neck places this single symbol and nothing for the front.
                    Case 14
                        SymbolName = "BandNeckForJumpsuit"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'front
                Select Case udtStyle.FNeckline

                    ' Front pass, keyed on the same FNeckline value as the back pass. It never
                    ' consults BNeckline except for the single-diamond overlay.
                    Case 1, 24, 25, 31 'jewel
                        SymbolName = "FOpenJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                    Case 2 'Scoop
                        SymbolName = "FOpenScoop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'VNeck
                        SymbolName = "FOpenVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        SymbolName = "FOpenCurvedVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' Boat (Dakota)
                        SymbolName = "FOpenBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17 ' Veeboat
                        SymbolName = "FOpenVeeBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Sweetheart and Taj differ at the back but share one front symbol, so 5 and
                    ' 27 draw the same front.
                    Case 5, 27 'SweetHeart or TAj
                        SymbolName = "FOpenSweetheart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6 'Square
                        SymbolName = "FOpenSquare"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7 'Funnel
                        SymbolName = "FOpenFunnel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "FOpenBuiltUp"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Places the same DrapedNeck symbol a second time at dpP0, so FNeckline 8
                    ' results in two placements of one symbol.
                    Case 8
                        SymbolName = "DrapedNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 9 'Triangle
                        SymbolName = "FOpenTriangle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 10 'Keyhole
                        SymbolName = "FOpenKeyhole"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Codes 22, 23, 18 and 19 have no Case in the back pass, so they place front
                    ' symbols only. The inner Select re-tests FNeckline to choose among the four,
                    ' and every value reaching it matches exactly one inner Case.
                    Case 22, 23, 18, 19
                        Select Case udtStyle.FNeckline
                            Case 22 'Single Straight
                                SymbolName = "SngStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)


                            Case 23 'Single Sabrina
                                SymbolName = "SngSabrina"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 18 'Single Diamond
                                SymbolName = "SngDiamond"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' Only the single diamond adds an overlay in the front pass. It
                                ' uses the same BNeckline 1 or 17 test and the JewelForTriangle
                                ' symbol used by the triangle and keyhole backs.
                                If udtStyle.BNeckline = 1 Or udtStyle.BNeckline = 17 Then
                                    SymbolName = "JewelForTriangle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End If
                            Case 19
                                SymbolName = "SngHorseshoe"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                    Case 34
                        SymbolName = "FOpenShelley"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 35
                        SymbolName = "FOpenSally"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 11 'lapel
                        SymbolName = "FOpenLapel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Mirrors the back shawl choice with FOpen symbols. The same ShawlType and
                    ' NotchShape values that place nothing at the back also place nothing here.
                    Case 12 'Shawl
                        Select Case udtStyle.ShawlType
                            Case 1 'Shawl
                                SymbolName = "FOpenShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FOpenWingShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'NOtched shawl
                                Select Case udtStyle.NotchShape
                                    Case 1 'Vee
                                        SymbolName = "FOpenVNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Square
                                        SymbolName = "FOpenSquareNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Round
                                        SymbolName = "FOpenRoundNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 4
                                SymbolName = "FOpenScallopedShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Else
                'BACK
                Select Case udtStyle.CollarStyle
                    ' Collar back pass, keyed on CollarStyle. Code 1 defers to CollarStyleLine; a
                    ' CollarStyleLine outside 1 to 3 places no back collar symbol.
                    Case 1  'collar
                        Select Case udtStyle.CollarStyleLine
                            Case 1  'convertible
                                SymbolName = "BackConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2  'wing tip
                                SymbolName = "BackWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'scalloped
                                SymbolName = "BackScallopedCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Collar code 2 gives the same back and front symbols as code 1 with
                    ' CollarStyleLine 1, so the two encodings draw identically.
                    Case 2  'convertible
                        SymbolName = "BackConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4    'mandarin
                        SymbolName = "BackMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5  'band
                        SymbolName = "BackBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6  'nehru
                        SymbolName = "BackNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 37 'sport
                        SymbolName = "BackSport"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 39 'Mock turtle
                        SymbolName = "BackMockTurtleneck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 41 matches code 1 with CollarStyleLine 2: both place BackWingTip here
                    ' and FOpenWingTip in the front pass.
                    Case 41 'Wing Tip
                        SymbolName = "BackWingTip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8 'knit band
                        SymbolName = "BackKnitBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 9 'turtle
                        SymbolName = "BackTurtleNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The tie collar back is always placed. FNeckline 28 adds BackForJeweled after
                    ' it, so that combination places two symbols, while every other FNeckline
                    ' places one.
                    Case 42 'Tie Collar

                        Select Case udtStyle.FNeckline
                            Case 28
                                SymbolName = "BackTieCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "BackForJeweled"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BackTieCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 32
                        SymbolName = "BackWrapTieCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' TabCollar has no separate back and front symbols. It is placed here and
                    ' again in the front pass, giving two placements for code 11. Codes 38 and 33
                    ' behave the same way.
                    Case 11 'Tab Collar
                        SymbolName = "TabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The Henley symbol depends on the front neckline: 1 or 31 gives jewel, 2
                    ' gives scoop, and 3 or 16 gives vee. Any other FNeckline places no Henley
                    ' symbol in either pass.
                    Case 38 'Henley
                        Select Case udtStyle.FNeckline
                            Case 31, 1
                                SymbolName = "HenleyJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HenleyScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 16
                                SymbolName = "HenleyVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 12
                        SymbolName = "BackRuffle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 13
                        SymbolName = "BackFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 14
                        SymbolName = "BackPeterPan"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 43
                        SymbolName = "BackSquareCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Codes 10, 16 and 17 are hoods. Each has its own back symbol, but 10 and 16
                    ' share FOpenFittedHood in the front pass.
                    Case 16
                        'back same as front
                        SymbolName = "BackFittedHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 10 'Sport Hood
                        SymbolName = "BackSportHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17
                        SymbolName = "BackHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The crew back ribbing follows FNeckline. 2 gives BackScoopRibbing, 3 or 16
                    ' gives BackVNeckRibbing, and anything else gives BackRibbing. Unlike Henley,
                    ' every FNeckline places exactly one symbol here.
                    Case 29 'crew
                        Select Case udtStyle.FNeckline
                            Case 2 'Scoop neck
                                SymbolName = "BackScoopRibbing"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 16 'V-neck neck
                                SymbolName = "BackVNeckRibbing"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BackRibbing"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 24
                        SymbolName = "BackCowlCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 18
                        SymbolName = "BackVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 19
                        SymbolName = "BackSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 20
                        SymbolName = "InsetSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 21
                        SymbolName = "BackItalianCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22
                        SymbolName = "BackFlounce"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 49
                        SymbolName = "BackScoopCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 25
                        SymbolName = "BackSquareNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Codes 30 and 40 are treated as one style in both passes, giving BackDarted
                    ' here and FOpenDarted at the front.
                    Case 30, 40
                        SymbolName = "BackDarted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' TriangleDrape is used for both back and front, so code 33 places it twice.
                    Case 33
                        SymbolName = "TriangleDrape"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 34
                        SymbolName = "BackMockFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 35
                        SymbolName = "BackGathered"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 36
                        SymbolName = "BackStandFall"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar code 27 reuses the shawl symbols and ShawlType/NotchShape logic of
                    ' FNeckline 12. A shawl can therefore be reached through either the no-collar
                    ' branch or the collar branch, and it draws the same way.
                    Case 27 ' shawl
                        Select Case udtStyle.ShawlType
                            Case 1 'Shawl
                                SymbolName = "BackShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BackWingShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'NOtched shawl
                                Select Case udtStyle.NotchShape
                                    Case 1 'Vee
                                        SymbolName = "BackVNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Square
                                        SymbolName = "BackSquareNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Round
                                        SymbolName = "BackRoundNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 4
                                SymbolName = "BackScallopedShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                End Select

                'FRONT
                Select Case udtStyle.CollarStyle
                    ' Collar front pass, keyed again on CollarStyle. Codes 26 and 28 appear only
                    ' here, and code 26 reuses FOpenLapel from the neckline front pass.
                    Case 1  'collar
                        Select Case udtStyle.CollarStyleLine
                            Case 1  'convertible

                                SymbolName = "FOpenConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'wing tip
                                SymbolName = "FOpenWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'scalloped
                                SymbolName = "FOpenScallopedCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    'OLD collar STYLE SHOULD BE ELIMINATED WITH CONVERSION
                    Case 2 'convert
                        ' Front of collar code 2, identical to code 1 with CollarStyleLine 1.
                        SymbolName = "FOpenConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'mandarin
                        SymbolName = "FOpenMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5 'band
                        SymbolName = "FOpenBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6 'nehru
                        SymbolName = "FOpenNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Sport (37) and mock turtle (39) have distinct backs but share FOpenSport at
                    ' the front.
                    Case 37, 39 'sport,MockTurtle
                        SymbolName = "FOpenSport"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 41 'wingtip
                        SymbolName = "FOpenWingTip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8 'Knit Band
                        SymbolName = "FOpenKnitBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The turtle neck front places BackTurtleNeck, the same symbol as the back
                    ' pass, so code 9 places it twice.
                    Case 9 'Turtle neck
                        SymbolName = "BackTurtleNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 42 'TieCollar
                        SymbolName = "FOpenTieCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 32
                        SymbolName = "FOpenWrappedTieCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                    Case 11 'Tab Collar
                        SymbolName = "TabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 38 'Henley
                        Select Case udtStyle.FNeckline
                            Case 31, 1
                                SymbolName = "HenleyJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HenleyScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 16
                                SymbolName = "HenleyVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 12
                        SymbolName = "FOpenRuffle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 13
                        SymbolName = "FOpenFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 14
                        SymbolName = "FOpenPeterPan"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 43
                        SymbolName = "FOpenSquareCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Sport hood and fitted hood share one front symbol, while code 17 has its
                    ' own.
                    Case 10, 16 'Sport Hood, Fitted Hood
                        SymbolName = "FOpenFittedHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17
                        SymbolName = "FOpenHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The crew front uses the same FNeckline split as the back. For example,
                    ' FNeckline 3 places BackVNeckRibbing and then FOpenVNeckCollar, and FNeckline
                    ' 1 places BackRibbing and then FOpenCrew.
                    Case 29 'crew
                        Select Case udtStyle.FNeckline
                            Case 2 'Scoop neck

                                SymbolName = "FOpenScoopCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 16
                                SymbolName = "FOpenVNeckCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FOpenCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 18 places the same front symbol that crew uses for FNeckline 3 or 16.
                    Case 18
                        SymbolName = "FOpenVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 19
                        SymbolName = "FOpenSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 20
                        SymbolName = "FOpenSailorInset"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 21
                        SymbolName = "FOpenItalianCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22
                        SymbolName = "FOpenFlounce"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 49 shares FOpenScoopCollar with the crew front for FNeckline 2.
                    Case 49
                        SymbolName = "FOpenScoopCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 24
                        SymbolName = "FOpenCowlCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 25
                        SymbolName = "FOpenSquareNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 30, 40
                        SymbolName = "FOpenDarted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 33
                        SymbolName = "TriangleDrape"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 34
                        SymbolName = "FOpenMockFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 35
                        SymbolName = "FOpenGathered"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 36
                        SymbolName = "FOpenStandFall"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 26 has no back Case, so it places only this front lapel symbol.
                    Case 26
                        SymbolName = "FOpenLapel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 27 'Shawl
                        Select Case udtStyle.ShawlType
                            Case 1 'Shawl
                                SymbolName = "FOpenShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FOpenWingShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'NOtched shawl
                                Select Case udtStyle.NotchShape
                                    Case 1 'Vee
                                        SymbolName = "FOpenVNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Square
                                        SymbolName = "FOpenSquareNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Round
                                        SymbolName = "FOpenRoundNotchShawl"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            Case 4
                                SymbolName = "FOpenScallopedShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Revere has no back Case either, so only the front symbol is placed.
                    Case 28 'revere
                        SymbolName = "FOpenRevere"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            End If

            ' Placed after every branch, including the paths where nothing else matched, so each
            ' jumpsuit drawing gets the crotch symbol. When UClosure, FNeckline and CollarStyle
            ' all miss, it is the only symbol placed.
            SymbolName = "PantCrotch"
            PlaceDrawingSymbolBP(SymbolName, dpP0)

    End Sub
End Module
