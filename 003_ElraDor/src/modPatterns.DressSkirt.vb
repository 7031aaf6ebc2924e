' DrawDressSkirt hides and clears the active CAD drawing, then picks skirt-drafting routines from
' the shared style records udtStyle and udtStyleText. When ULength is 4, a drop-skirt routine
' chosen by LStyle is drawn and the main style dispatch is skipped by a jump. Otherwise the full
' front and back pieces for LStyle are drawn. Both paths then go through the same steps: a hemline
' treatment gated by udtStyle.HemlineTreatment, an optional train, the front sloper for most
' styles, and finally making the drawing visible again under a mode condition.
Imports CADEngineCameo
Imports DevExpress.Data.Async.Helpers
Imports PLUSManaged

Partial Module modPatterns

    Friend Sub DrawDressSkirt()

        ' Both side globals are set to zero before any routine runs, so every call starts from the
        ' same values whichever path is taken.
        giFBodySide = 0
        giBBodySide = 0

        ' The drawing stays hidden while pieces are drafted and is only shown again by the check
        ' at the end of this method.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' Only a ULength of 4 takes the drop-skirt path; any other value falls through to the main
        ' style dispatch below.
        Select Case udtStyle.ULength
            Case 4
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        ' For Classic, HemlineSweep values 1 and 3 both give the straight drop
                        ' front and 2 gives the flared one; any other value draws no skirt piece
                        ' here.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call DropSkirtStraightFront()

                            Case 2
                                Call DropSkirtFlared()

                        End Select

                    Case "Gathered"
                        Call DropSkirtGatheredFront()

                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                ' NumGores 1 selects the plain gored routine and 2 the ten-gore
                                ' routine; any other count draws nothing.
                                Select Case udtStyle.NumGores
                                    Case 1
                                        Call DropSkirtGoredFront()

                                    Case 2
                                        Call DropSkirtTenGoredFront()

                                End Select

                            Case 2
                                Select Case udtStyle.NumGores
                                    Case 1
                                        Call DropSkirtFlaredGoredFront()

                                    Case 2
                                        Call DropSkirtFlaredTenGoredFront()

                                End Select

                        End Select

                    Case "Circle"
                        Call CircleSkirt()

                    Case "Handkerchief"
                        Call HandkerchiefSkirt()

                    ' Unlike Classic, Wrap does not look at HemlineSweep.
                    Case "Wrap"
                        '> this function will support both wrap and straight
                        Call DropSkirtStraightFront()

                End Select

                ' The jump skips the main style dispatch. A style not listed above, such as
                ' "Pegged" with ULength 4, draws no skirt piece but still gets the hem, train and
                ' sloper steps.
                GoTo NextStep

        End Select


        ' Classic and Wrap share routines. A HemlineSweep of 2 gives flared pieces and every other
        ' value, including 1 and 3, gives straight ones.
        Select Case udtStyleText.LStyle
            Case "Classic", "Wrap"
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Call FlaredSkirtFront()
                        Call FlaredSkirtBack()

                    Case Else
                        Call StraightSkirtFront()
                        Call StraightSkirtBack()

                End Select

            Case "Pegged"
                Call PeggedSkirtFront()

            Case "Gathered"
                Call StraightGatheredSkirtFront()
                Call StraightGatheredSkirtBack()

            Case "Gored"
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Select Case udtStyle.NumGores
                            Case 1
                                Call StraightGoredSkirtFront()
                                Call StraightGoredSkirtBack()

                            Case 2
                                Call StraightTenGoredSkirtFront()
                                Call StraightTenGoredSkirtBack()

                        End Select

                    Case 2
                        Select Case udtStyle.NumGores
                            Case 1
                                Call FlaredGoredSkirtFront()
                                Call FlaredGoredSkirtBack()

                            Case 2
                                Call FlaredTenGoredSkirtFront()
                                Call FlaredTenGoredSkirtBack()

                        End Select

                End Select

            Case "Circle"
                Call CircleSkirt()

            ' The yoke front is drawn first and is always drawn, even when LYoke matches none of
            ' the cases below.
            Case "Yoked"
                Call SkirtYokeFront()

                Select Case udtStyleText.LYoke
                    Case "Straight"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call DropSkirtStraightFront()

                            Case 2
                                Call DropSkirtFlared()

                        End Select

                    Case "Gathered"
                        Call DropSkirtGatheredFront()

                    ' Unlike the top-level Gored case, NumGores is not checked here, so the
                    ' ten-gore routines are never used under a yoke.
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                Call DropSkirtGoredFront()

                            Case 2
                                Call DropSkirtFlaredGoredFront()

                        End Select

                    Case "Handkerchief"
                        Call HandkerchiefSkirt()

                    Case "Draped"
                        Call DropDrapedSkirt()

                    Case "Circle"
                        Call CircleSkirt()

                End Select

            Case "Side Panel"
                Call SidePanelSkirtFront()
                Call SidePanelSkirtBack()

            Case "Puzzle"
                Call PuzzleSkirtFront()

            ' Tiered reuses the yoke front before drawing the tiers.
            Case "Tiered"
                Call SkirtYokeFront()
                Call DropSkirtTieredFront()

            Case "Inset Hem"
                ' InsetPleats 1 uses the side-pleat routines and 2 the other pair; any other value
                ' draws nothing.
                Select Case udtStyle.InsetPleats

                    Case 1
                        Call InsetPleatsSkirtSideFront()
                        Call InsetPleatsSkirtSideBack()

                    Case 2
                        Call InsetPleatsSkirtFront()
                        Call InsetPleatsSkirtBack()

                End Select

            Case "Handkerchief"
                Call HandkerchiefSkirt()

            Case "Asymmetrical"
                Call AsymmetricalSkirtFront()

            Case "Eight Panel"
                Call PanelSkirtFront()

            Case "Ruched"
                Call RuchedSkirtFront()
                Call RuchedSkirtBack()

            Case "Shirred"
                Call ShirredSkirt()

            ' Cabana pairs its own front with the straight skirt back.
            Case "Cabana"
                Call CabanaSkirtFront()
                Call StraightSkirtBack()

            Case "Contoured"
                Call ContouredSkirtFront()
                Call ContouredSkirtBack()

            Case "Chevron"
                Call ChevronSkirtYokeFront()
                Call ChevronSkirtFront()

            Case "Flounced"
                Call FlouncedSkirtFront()

            Case "Scarf Hem"
                Call ScarfHemSkirtFront()
                Call ScarfHemSkirtBack()

        End Select


NextStep:

        ' The numeric HemlineTreatment gates this block, while its text form picks the routine.
        ' gdRuffleLength is set before any treatment runs. For example, a front hemline of 30 and
        ' a back of 32 give 62, even for treatments that take no ruffle width.
        If udtStyle.HemlineTreatment > 0 Then
            gdRuffleLength = gdFHemline + gdBHemline
            Select Case udtStyleText.HemlineTreatment
                Case "Ruffle"
                    Call StraightRuffles(udtSetting.RuffleWidth)

                Case "Flounce"
                    Call CircularRuffles(udtSetting.RuffleWidth)

                Case "Graduated"
                    Call OffsetFlounceHemline()

                Case "Scallops"
                    Call ScallopedTemplate()

                Case "Points"
                    Call PointedTemplate()

                Case "Godets"
                    ' GodetStyle 1, 2 and 3 map to triangle, semicircle and circular godets; the
                    ' train section below uses the same mapping.
                    Select Case udtStyle.GodetStyle
                        Case 1
                            Call TriangleGodet()

                        Case 2
                            Call SemiCircleGodet()

                        Case 3
                            Call CircularGodet()

                    End Select

                Case "Handkerchief"
                    Call HandkerchiefFlounce(udtSetting.RuffleWidth)

                Case "Ribbing"
                    Call RibbingHem()

                Case "Band"
                    Call HemBand()

            End Select

        End If

        ' The train step is not gated by HemlineTreatment and runs on both the drop-skirt and main
        ' paths.
        Select Case udtStyleText.TrainStyle
            Case "Detachable"
                Call DrawTrain()

            Case "Godet"
                Select Case udtStyle.GodetStyle
                    Case 1
                        Call DrawTrainTriangleGodet()

                    Case 2
                        Call DrawTrainSemiCircleGodet()

                    Case 3
                        Call DrawTrainCircularGodet()

                End Select


        End Select

        ' Circle and Handkerchief never get the sloper, even when ShowSloper is set; every other
        ' style gets it when ShowSloper is true.
        Select Case udtStyleText.LStyle
            Case "Circle", "Handkerchief"

            Case Else
                If modStructures.udtGlobal.ShowSloper Then Call SkirtSloperFront()

        End Select

        ' The drawing is only shown again when InterfaceStyle is 1 or release mode is off;
        ' otherwise it stays hidden after drafting.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True

    End Sub

End Module
