' Builds the ordered list of sewing-step names for a lower garment into the shared gsStepList
' array, with giArrayCounter holding the index of the last filled entry. Entries are added in
' construction order: darts or pleats, gored seams, pockets, then a style-specific step. Styles
' that end with Exit Sub, mostly underwear and short styles, finish there. The other styles go on
' to closures, the skort panel, sideseams and zipper, bike padding, the waistline and the hem.
' udtGlobal.ProgramFlag picks a variant for some styles, and gbGSIsSeamHem is set just before the
' hem step.
Imports ElraDor.modGuideSheets
Imports ElraDor.modStructures

Partial Module modGSArrays


    '--------------------------------------------------------------------------------------------------
    Friend Sub FillPantsStepsArray()
        '--------------------------------------------------------------------------------------------------
        'fill array with construction steps; set up form navigation

        giArrayCounter = -1 'reset counter
        ' The counter starts at -1, so the first "+= 1" writes index 0. ReDim without Preserve
        ' drops any earlier list and gives slots 0 through 100.
        ReDim gsStepList(100)

        ' Cleared on every call so a value from an earlier garment cannot carry into GetGSHem;
        ' only the style list near the end sets it again.
        gbGSIsSeamHem = False

        ' The four flags tested below are passed here first, so the values SetLowerDarts leaves in
        ' them are the ones that decide the dart and gored steps.
        SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)

        ' At most one pleat or dart entry is added. Box pleats are checked before trouser pleats,
        ' and plain waist darts are the fallback.
        If bMakeLowerDarts = True Or bBMakeLowerDarts = True Then
            ' If LDarts is "Box Pleats" and LStyle is "Culottes", the entry is "Sew Culotte
            ' Pleats". If LStyle itself is "Box Pleats", it is "Sew Box Pleats".
            If udtStyleText.LStyle = "Box Pleats" Or udtStyleText.LDarts = "Box Pleats" Then
                If udtStyleText.LStyle = "Culottes" Then
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Culotte Pleats"
                Else
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Box Pleats"
                End If
            ElseIf udtStyleText.LStyle = "Trouser Pleats" Or udtStyleText.LDarts = "Trouser Pleats" Then
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Trouser Pleats"
            Else
                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Waist Darts"
            End If
        End If

        ' Checked on its own, apart from the dart test above, so a garment can get both a dart or
        ' pleat entry and the gored seam entry.
        If bMakeLowerPrincess = True Or bBMakeLowerPrincess = True Then
            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Gored Pant Seams"
        End If

        ' FillPocketArrays runs between the dart and gored steps and the style block, so anything
        ' it records sits at that point in the order.
        FillPocketArrays()

        ' A case ending in Exit Sub makes the whole list here. Other cases add one entry and fall
        ' through to the shared steps. A style with no case adds nothing here and also goes on
        ' below.
        Select Case udtStyleText.LStyle

            Case "Briefs"

                ' With ProgramFlag 4, only the panty and elastic-leg entries are added. Any other
                ' value adds "Sew Briefs" and then calls the closure and waistline helpers before
                ' returning.
                Select Case udtGlobal.ProgramFlag

                    Case 4

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Panties"

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Elastic Legs"

                    Case Else

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Briefs"

                        GetGSPantClosures()
                        GetGSWaistlines()

                End Select

                Exit Sub


            ' With no dart or gored flags set, Boxers fills indices 0 through 3, leaving
            ' giArrayCounter at 3.
            Case "Boxers"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Insert Button Fly"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Boxers"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Elastic Waist"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                Exit Sub


            Case "Bikinis", "Waist Brief", "Thong", "Bikini Briefs"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Panties"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Elastic Legs"

                Exit Sub

            Case "Hip Huggers"

                ' Only ProgramFlag 4 returns here. For any other value nothing is added, and Hip
                ' Huggers goes on through the shared steps like a trouser style.
                Select Case udtGlobal.ProgramFlag

                    Case 4

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Panties"

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Elastic Legs"

                        Exit Sub

                End Select

            Case "Bloomers"

                ' Flag 2 picks the bloomer type by giGarmentType, flag 6 always gives infant
                ' bloomers, and every branch is followed by the elastic-leg entry.
                Select Case udtGlobal.ProgramFlag

                    Case 2

                        If giGarmentType = gtPants Then
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Two Piece Bloomers"
                        Else
                            giArrayCounter += 1
                            gsStepList(giArrayCounter) = "Sew Infant Bloomers"
                        End If

                    Case 6

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Infant Bloomers"

                    Case Else

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Panties"

                End Select

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Elastic Legs"

                Exit Sub

            Case "Panties"

                Select Case udtGlobal.ProgramFlag

                    Case 6 'One Piece Panties

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew One Piece Panties"

                    Case Else

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Panties"

                End Select

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Elastic Legs"

                Exit Sub


            Case "String Bikini"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew String Bikini Panties"

                Exit Sub


            Case "Booty Shorts"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Booty Shorts"

                GetGSWaistlines()

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                Exit Sub


            Case "Tap Pants", "Tap Shorts"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Tap Pants"

                ' The counter is raised before the Select, so exactly one waist entry fills the
                ' new slot. LWaist 3 gives the drawstring waist, and any other value gives the
                ' elastic waist.
                giArrayCounter += 1
                Select Case udtStyle.LWaist
                    Case 3
                        gsStepList(giArrayCounter) = "Sew Drawstring Waist"
                    Case Else
                        gsStepList(giArrayCounter) = "Sew Elastic Waist"
                End Select

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Clean Finish Hem"

                Exit Sub

            ' No Exit Sub here, so Chevron also gets closures, sideseams, waistline and hem.
            Case "Chevron"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Chevron Pants"


            Case "Box Pleat Culottes"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Culotte Pleats"

            Case "Dojo Pants"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Dojo Pants"

                ' Dojo Pants calls GetGSHem directly and returns, so it skips the closure,
                ' sideseam and waistline calls below.
                GetGSHem()

                Exit Sub

            Case "Inset Panel"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Front Inset Panel"


            Case "Jeans"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Jeans Yoke"


            Case "Pegged"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Gathers"


            Case "Puzzle"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Puzzle Pants"


            Case "Ruched"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Ruching"

            Case "Running Shorts"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Running Shorts"

            Case "Tiered"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Tiered Pants"


            Case "Leggings", "Tights", "Pajamas"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Leggings"


            Case "Tiered Pants"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Tiered"


            Case "Trousers"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Trouser Pleats"


            Case "Yoked"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Yoked Waist"

        End Select

        ' Reached only by styles that did not return above.
        GetGSPantClosures()

        ' A skort panel entry is added if either the style flag or the style name calls for it.
        If udtStyle.SkortPanel = True Or udtStyleText.LStyle = "Skort" Then

            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Skort Panel"

        End If

        Select Case udtStyleText.LStyle

            ' Left empty on purpose: these styles get no wrap, convertible or sideseam entry, and
            ' the zipper test below is skipped for them too.
            Case "Leggings", "Tights", "Pajamas", "Running Shorts"

            Case "Wrap Pants"

                giArrayCounter += 1
                gsStepList(giArrayCounter) = "Sew Wrap Pants"

            Case Else

                ' Wrap Pants was handled above, so this inner choice only separates Convertible
                ' from the general sideseam step.
                Select Case udtStyleText.LStyle

                    Case "Convertible"

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Convertible Pants"

                    Case Else

                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Pant Sideseams"

                End Select


                'do not show zipper step if zipper is side placed
                'only if garment has waist closure but not closure installed in inseam placket
                If udtStyle.LClosure = 6 Then
                    ' With LClosure 6, the zipper entry is always added. The inseam placket entry
                    ' comes before it only when gbSmallPatterns is set.
                    If gbSmallPatterns = True Then
                        giArrayCounter += 1
                        gsStepList(giArrayCounter) = "Sew Inseam Placket"
                    End If
                    giArrayCounter += 1
                    gsStepList(giArrayCounter) = "Sew Insert Zipper"
                End If

        End Select

        ' The padding entry goes after the sideseams and before the waistline.
        If udtStyleText.LStyle = "Bike Pants" Then

            giArrayCounter += 1
            gsStepList(giArrayCounter) = "Sew Bike Pants Padding"

        End If

        ' Called after the sideseam and zipper entries, so its place in the list comes later than
        ' theirs.
        GetGSWaistlines()

        ' The flag is set right before GetGSHem, which is the only call after this point that
        ' could read it.
        Select Case udtStyleText.LStyle
            Case "Booty Shorts", "Boxers", "Briefs", "Contoured", "Leggings", "Pajamas", "Panel", "Side Panel", "Running Shorts", "Sweat Pants", "Tap Shorts", "Tap Pants", "Tights", "Work Out"
                gbGSIsSeamHem = True
        End Select

        ' The hem is the last step for every style that reaches this far.
        GetGSHem()

    End Sub

End Module
