''' <summary>
''' Decides which dart and princess-seam pieces a pattern gets by filling four Boolean flags passed
''' by reference: front darts, front princess, back darts and back princess. The lower routines do
''' the same for the skirt or trouser part. Every routine first clears all four flags, then walks a
''' chain of Select Case blocks over the shared style records udtStyle and udtStyleText, plus
''' udtGlobal and giGarmentType, so later blocks override what earlier ones set. None of the
''' routines calls another; the caller picks the TM, regular or historic variant for the upper and
''' lower halves.
''' </summary>
Module modGSSettings

    'Upper darts for TM patterns
    Friend Sub SetTMUpperDarts(ByRef bMakeDarts As Boolean, ByRef bMakePrincess As Boolean, ByRef bBMakeDarts As Boolean,
                            ByRef bBMakePrincess As Boolean)
        ' Integer 0 converts implicitly to False, so every flag starts cleared and only the
        ' matches below can raise it; because the parameters are ByRef, the caller's variables are
        ' overwritten even when nothing matches.
        bMakeDarts = 0
        bBMakeDarts = 0
        bMakePrincess = 0
        bBMakePrincess = 0

        'Set front darts
        Select Case udtStyle.FDarts
            ' Code 50 always requests a front princess seam and adds darts as soon as there is at
            ' least one front torso dart, e.g. NumFTorsoDarts 1 gives both flags True; every other
            ' code takes darts from the count alone.
            Case 50
                bMakePrincess = True
                If udtStyle.NumFTorsoDarts > 0 Then bMakeDarts = True
            Case Else
                If udtStyle.NumFTorsoDarts > 0 Then bMakeDarts = True
        End Select

        'Set back darts
        Select Case udtStyle.BDarts
            ' Codes 5 to 8 and 10 force back darts regardless of NumBTorsoDarts.
            Case 10
                bBMakeDarts = True
            Case 5, 6, 7, 8
                bBMakeDarts = True
            ' Codes 11 and 50 give a back princess seam and add back darts when any back torso
            ' dart is counted.
            Case 11, 50
                bBMakePrincess = True
                If udtStyle.NumBTorsoDarts > 0 Then bBMakeDarts = True
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then bBMakeDarts = True
        End Select

        ' The style name is checked last so it overrides the dart codes: panel styles always get
        ' front darts but never a front princess, and the listed wrap-like styles lose front darts
        ' and back princess while keeping whatever front princess or back darts were set above.
        Select Case udtStyleText.UStyle
            Case "Panel", "Blazer", "Panel Shirt"
                bMakeDarts = True
                bMakePrincess = False
            Case "Box", "Cape", "Hooded Wrap", "Bolero" 'Separate styling front/back
                bMakeDarts = False
                bBMakePrincess = False
        End Select

    End Sub

    'Upper darts
    Friend Sub SetUpperDarts(ByRef bMakeDarts As Boolean, ByRef bMakePrincess As Boolean, ByRef bBMakeDarts As Boolean,
                            ByRef bBMakePrincess As Boolean)
        Dim sUStyle As String

        ' Same reset as the TM variant, so values the caller passed in never leak through.
        bMakeDarts = 0
        bBMakeDarts = 0
        bMakePrincess = 0
        bBMakePrincess = 0

        'Set Darts based on Darts Front and Back Darts
        'Set front darts
        Select Case udtStyle.FDarts
            ' Code 0 relies on the torso dart count: front darts only when NumFTorsoDarts is above
            ' zero.
            Case 0
                If udtStyle.NumFTorsoDarts > 0 Then bMakeDarts = True
            Case 1, 2, 3, 4, 5, 6, 7, 14, 15, 100
                bMakeDarts = True
            ' These codes make a front princess seam, and a second torso dart is needed before
            ' darts are added too, e.g. FDarts 8 with NumFTorsoDarts 1 yields princess only, while
            ' with 2 it yields princess and darts.
            Case 8, 9, 12, 13, 50
                bMakePrincess = True
                If udtStyle.NumFTorsoDarts > 1 Then bMakeDarts = True
            Case 10
                'Doesn't impact darts
            Case 11

        End Select

        'Set back darts
        Select Case udtStyle.BDarts
            ' Back code 0 follows the back torso dart count; back codes not listed leave both back
            ' flags False.
            Case 0
                If udtStyle.NumBTorsoDarts > 0 Then bBMakeDarts = True
            Case 5, 6, 7, 8, 10, 11
                bBMakeDarts = True
            ' Back codes 1 to 4 make a back princess seam, plus darts when more than one back
            ' torso dart exists.
            Case 1, 2, 3, 4
                bBMakePrincess = True
                If udtStyle.NumBTorsoDarts > 1 Then bBMakeDarts = True
        End Select

        'Set Darts based on OnSeamDarts
        sUStyle = udtStyleText.UStyle

        ' Upper style overrides come after the dart codes; styles not listed keep the dart-code
        ' result unchanged.
        Select Case sUStyle
            Case "Sari Blouse Sundress"
                bMakeDarts = True
                bBMakeDarts = False
                bMakePrincess = False
                bBMakePrincess = True
            ' Bustier clears every flag, though the ProgramFlag 3 block below can still turn code
            ' 50 back on.
            Case "Bustier"
                bMakeDarts = False
                bBMakeDarts = False
                bMakePrincess = False
                bBMakePrincess = False
            Case "Katori Blouse Single", "Katori Blouse Double", "Katori Blouse Center"
                bMakeDarts = False
                bMakePrincess = False
            Case "Blazer" 'Separate styling front/back
                bBMakeDarts = True
                bMakePrincess = False
            Case "Panel", "Panel Shirt"
                bMakeDarts = True
                bMakePrincess = False
            ' For these styles the front code is read again, but only to raise flags; nothing set
            ' by the earlier front-code block is cleared here.
            Case "Flapper", "Camisole"
                Select Case udtStyle.FDarts
                    Case 1, 2, 4, 5
                        bMakeDarts = True
                    Case 8, 9
                        bMakePrincess = True
                End Select
            Case "Criss Cross", "Twist"
                bMakeDarts = False
            Case "Pleated", "Inset Yoke"
                bMakeDarts = False
            ' These styles clear front and back darts but leave the princess flags as the dart
            ' codes set them.
            Case "Ballerina", "Crossover", "Banded Tank", "Belted", "Bolero", "Casual", "Caftan", "Cape",
                 "Capelet", "Casual Shirt", "Deco", "Empire Peasant", "Hooded Wrap", "Hoodie", "Layered Cape",
                 "Pleated Capelet", "Oversized", "Oversized Shirt", "Peasant", "Puzzle", "Slant Seam",
                 "Ribbing Inset", "Shrug", "Sports Top", "Sweatshirt", "Swing", "Tank", "Tent", "Warm Up"
                'All sorts of updates on seams and princess/darts
                bMakeDarts = False
                bBMakeDarts = False
            ' Bandeau raises princess seams only for front code 8 or back code 1 and leaves darts
            ' as set above.
            Case "Bandeau"
                If udtStyle.FDarts = 8 Then bMakePrincess = True
                If udtStyle.BDarts = 1 Then bBMakePrincess = True
            Case "Princess", "Sari Blouse Strapless"
                bMakeDarts = False
                bBMakeDarts = False
                bMakePrincess = True
                bBMakePrincess = True
        End Select

        'Now process some bodice styles
        Select Case udtStyleText.BodiceStyle
            Case "Ballerina", "Crossover"
                bMakeDarts = False
                bBMakeDarts = False
            Case "Bandeau"
                If udtStyle.FDarts = 8 Then bMakePrincess = True
                If udtStyle.BDarts = 1 Then bBMakePrincess = True
        End Select

        'New option with Tapered Bodice - not modularized
        If udtGlobal.ProgramFlag = 5 Then
            If udtStyle.PanelStyle > 0 Then
                bMakeDarts = False
                bMakePrincess = False
            End If
        End If

        ' Runs last, so for code 50 it restores the princess seam even after a style cleared it:
        ' Bustier with FDarts 50 and NumFTorsoDarts 2 ends with front princess and front darts
        ' True.
        If udtGlobal.ProgramFlag = 3 Then
            'Half scale patterns are hybrid - take out extra darts except for dart position parts
            Select Case udtStyle.FDarts
                Case 50
                    bMakePrincess = True
                    If udtStyle.NumFTorsoDarts > 1 Then bMakeDarts = True
            End Select
            Select Case udtStyle.BDarts
                Case 50
                    bBMakePrincess = True
                    If udtStyle.NumBTorsoDarts > 1 Then bBMakeDarts = True
            End Select
        End If

    End Sub
    'Lower darts
    Friend Sub SetLowerDarts(ByRef bMakeLowerDarts As Boolean, ByRef bMakeLowerPrincess As Boolean,
                             ByRef bBMakeLowerDarts As Boolean, ByRef bBMakeLowerPrincess As Boolean)
        Dim sLStyle As String

        ' All four lower flags start False; garment types with no branch, such as gtJacket and
        ' gtSheath, return them that way.
        bMakeLowerDarts = 0
        bBMakeLowerDarts = 0
        bMakeLowerPrincess = 0
        bBMakeLowerPrincess = 0

        'Set Darts based on Parts
        Select Case giGarmentType
            ' For dresses, jumpsuits and gtPMB08 the lower style name decides; styles not listed
            ' get no lower darts or princess.
            Case gtDress, gtJumpsuit, gtPMB08
                sLStyle = udtStyleText.LStyle
                Select Case sLStyle
                    Case "A-Line", "Classic", "Culottes", "Flounced", "Pleated", "Scarf Hem",
                         "Trouser Pleats", "Wrap", "Yoked", "Bubble"
                        ' Waist darts come only when ULength is 1, 2 or 3 and the matching waist
                        ' dart count is positive; other lengths leave darts off.
                        Select Case udtStyle.ULength
                            Case 1, 2, 3
                                If udtStyle.NumFWaistDarts > 0 Then bMakeLowerDarts = True
                                If udtStyle.NumBWaistDarts > 0 Then bBMakeLowerDarts = True
                        End Select
                    ' Inset Hem always sets back darts; a Back Panel inset swaps the front darts
                    ' for a front princess seam.
                    Case "Inset Hem"
                        If udtStyleText.InsetPleats = "Back Panel" Then
                            bMakeLowerPrincess = True
                            bBMakeLowerDarts = True
                        Else
                            bMakeLowerDarts = True
                            bBMakeLowerDarts = True
                        End If
                    Case "Princess"
                        Select Case udtStyle.ULength
                            Case 1, 2, 3
                                bMakeLowerPrincess = True
                                bBMakeLowerPrincess = True
                        End Select
                End Select
            ' Trousers map most lower styles to a fixed combination; the classic family instead
            ' depends on LWaist and LDarts.
            Case gtPants
                sLStyle = udtStyleText.LStyle
                Select Case sLStyle
                    ' Contoured trousers pair front darts with a back princess seam.
                    Case "Contoured"
                        bMakeLowerDarts = True
                        bBMakeLowerPrincess = True
                    Case "Princess", "Side Panel", "12 Gore"
                        bMakeLowerPrincess = True
                        bBMakeLowerPrincess = True
                    Case "Sailor"
                        bMakeLowerPrincess = True
                        bBMakeLowerDarts = True
                    Case "Trouser Pleats"
                        bMakeLowerDarts = True
                        bBMakeLowerDarts = True
                    Case "Classic", "Convertible", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Culottes"
                        ' LWaist selects which side gets darts, and LDarts 100 switches both sides
                        ' to princess seams instead; LWaist values not listed leave all four flags
                        ' False.
                        Select Case udtStyle.LWaist
                            ' Waist code 12 gives back darts only, e.g. Classic with LWaist 12 and
                            ' LDarts 0 returns only bBMakeLowerDarts True.
                            Case 12
                                Select Case udtStyle.LDarts
                                    Case 100
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = False
                                        bBMakeLowerDarts = True
                                End Select
                            ' Waist code 10 is the mirror case: front darts only unless LDarts is
                            ' 100.
                            Case 10
                                Select Case udtStyle.LDarts
                                    Case 100
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = True
                                        bBMakeLowerDarts = False
                                End Select
                            Case 2, 5, 11, 13, 15
                                Select Case udtStyle.LDarts
                                    Case 100
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = True
                                        bBMakeLowerDarts = True
                                End Select
                            ' Waist code 4 gets no darts; the flags are already False from the
                            ' reset.
                            Case 4
                                bBMakeLowerDarts = False
                                bMakeLowerDarts = False
                        End Select
                End Select
            Case gtJacket

            Case gtSheath
            ' Skirts follow the same LWaist pattern as trousers, except that Gored and Trumpet
            ' skirts become princess seams rather than reading LDarts.
            Case gtSkirt, gtPMB06
                sLStyle = udtStyleText.LStyle
                Select Case sLStyle
                    Case "Asymmetrical"
                        bMakeLowerDarts = False
                        bBMakeLowerDarts = False
                    Case "Contoured", "Side Panel"
                        bMakeLowerPrincess = True
                        bBMakeLowerPrincess = True
                    Case "Trouser Pleats"
                        bMakeLowerDarts = False
                        bBMakeLowerDarts = True
                    Case "Classic", "Gored", "A-Line", "Flounced", "Sarong", "Scarf Hem", "Yoked",
                         "Trumpet"
                        Select Case udtStyle.LWaist
                            Case 12
                                Select Case udtStyleText.LStyle
                                    Case "Gored", "Trumpet"
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = False
                                        bBMakeLowerDarts = True
                                End Select
                            Case 10
                                Select Case udtStyleText.LStyle
                                    Case "Gored", "Trumpet"
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = True
                                        bBMakeLowerDarts = False
                                End Select
                            Case 2, 5, 7, 11, 13, 15
                                Select udtStyleText.LStyle
                                    Case "Inset Panel"
                                        bMakeLowerDarts = False
                                        bBMakeLowerDarts = True
                                    Case "Gored", "Trumpet"
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                        bMakeLowerDarts = True
                                        bBMakeLowerDarts = True
                                End Select
                            ' Waist code 1 gives princess seams to Gored and Trumpet skirts and
                            ' nothing to the rest.
                            Case 1
                                Select udtStyleText.LStyle
                                    Case "Gored", "Trumpet"
                                        bMakeLowerPrincess = True
                                        bBMakeLowerPrincess = True
                                    Case Else
                                End Select
                        End Select
                End Select
        End Select
        ' Applied after every garment branch: HemlineSweep 2 clears front and back darts for any
        ' style but A-Line, while princess flags survive, e.g. a Classic skirt with LWaist 2 ends
        ' with no darts at all.
        If udtStyle.HemlineSweep = 2 Then
            If udtStyleText.LStyle <> "A-Line" Then
                bBMakeLowerDarts = False
                bMakeLowerDarts = False
            End If
        End If
    End Sub
    'Need historic darts for classic styles
    Friend Sub SetHistoricUpperDarts(ByRef bMakeDarts As Boolean, ByRef bMakePrincess As Boolean, ByRef bBMakeDarts As Boolean,
                            ByRef bBMakePrincess As Boolean)
        bMakeDarts = 0
        bBMakeDarts = 0
        bMakePrincess = 0
        bBMakePrincess = 0

        ' Historic upper pieces depend only on the gown name; any other UStyle returns all four
        ' flags False.
        Select Case udtStyleText.UStyle
            Case "19th Late Gown"
                bMakePrincess = True
                bBMakePrincess = True
            Case "19th Mid Gown 1"
                bMakeDarts = True
                bMakePrincess = True
            Case "17th Early Gown 2", "17th Mid Gown"
                bBMakePrincess = True
            Case "15th Late Gown", "16th Early Gown", "16th Late Gown"
                bMakeDarts = True
            Case "16th Mid Gown", "19th Mid Gown 2"
                bMakePrincess = True
            Case "15th Kirtle"
                bMakePrincess = True
                bBMakePrincess = True
            Case "Combination"
                bMakeDarts = True
        End Select

    End Sub

    Friend Sub SetHistoricLowerDarts(ByRef bMakeLowerDarts As Boolean, ByRef bMakeLowerPrincess As Boolean, ByRef bBMakeLowerDarts As Boolean, ByRef bBMakeLowerPrincess As Boolean)
        bMakeLowerDarts = 0
        bBMakeLowerDarts = 0
        bMakeLowerPrincess = 0
        bBMakeLowerPrincess = 0

        ' Only the Petticoat Bustle style, read from UStyle rather than LStyle, gets lower darts
        ' front and back; everything else returns all four flags False.
        Select Case udtStyleText.UStyle
            Case "Petticoat Bustle"
                bMakeLowerDarts = True
                bBMakeLowerDarts = True
        End Select


    End Sub


End Module
