' Draws the front view of a dress on gsDrawFrontCAD by placing named symbols at dpP0 and calling
' other drawing routines, with each choice taken from fields of udtStyle and udtStyleText. Control
' runs in a fixed order: body style symbols, upper side lines, front darts, waistline, neckline,
' skirt and hem, then sleeves, hem treatment, pleats and pockets. GetDrawingLength runs first
' because iLength is read later. SymbolName is not local; it is overwritten before every
' PlaceDrawingSymbolBP call. The canvas stays hidden until all front symbols are placed, and the
' back view is drawn last.
Partial Module modDrawings
    ''' <summary>
    ''' Later symbols are layered over earlier ones at the same point dpP0, so the drawing is built
    ''' from independent overlays. A style field value that no Case lists adds nothing to that layer
    ''' and raises no error.
    ''' </summary>
    Friend Sub GetDressDrawing()

        ' iLength is read by the wrap dress hem branches and passed to GetSkirtYokeDrawing, so
        ' this call must come before either.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' The canvas stays hidden while symbols are added and is shown again only after all front
        ' symbols are placed.
        gsDrawFrontCAD.Visible = False

        ' Clearing first keeps symbols from a previously drawn style from staying under the new
        ' ones.
        gsDrawFrontCAD.ClearDrawing()

        GetArmholeStyleDrawing()

        ' Yoke and panel symbols are drawn only for these five upper styles. Dolman and Kimono
        ' also appear in the next Select, so those two get both these symbols and their own body
        ' symbols.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Kimono"

                If udtStyle.FYoke Then GetYokeFrontDrawing()

                If udtStyle.PanelStyle <> 0 Then GetPanelStyleDrawing()

            Case Else
        End Select

        ' Places the body symbols for each upper style. Styles not listed here, such as Classic or
        ' Sundress, place nothing in this step.
        Select Case udtStyleText.UStyle
            Case "Wrap Dress"
                ' Collar values 1 and 21 share the convertible symbol. Any collar value that is
                ' not listed falls back to the plain wrap neckline.
                Select Case udtStyle.CollarStyle
                    Case 1, 21
                        SymbolName = "WrapConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WrapMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 6
                        SymbolName = "WrapNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "WrapDressNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' HemlineSweep 2 selects the flared outlines, and iLength decides how many hem
                ' outlines are stacked. For example, sweep 2 with iLength 3 places
                ' WrapDressStraight, WrapDressFlaredKnee and WrapDressFlaredLong at dpP0. Sweep 2
                ' with any other iLength below 2 places only WrapDressFlared.
                Select Case udtStyle.HemlineSweep
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "WrapDressFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' For a sweep other than 2, the straight outline is always placed. Knee and
                    ' long lines are added for iLength 3, only the knee line for 2, and nothing
                    ' more for other values.
                    Case Else
                        SymbolName = "WrapDressStraight"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "WrapDressKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WrapDressKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Criss Cross", "Ballerina"
                ' WaistFit 3 is unfitted and 2 is semi-fitted. Every other value, including 0,
                ' takes the fitted branch.
                Select Case udtStyle.WaistFit
                    Case 3
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "CrissCrossUnfittedFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "CrissCrossSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' With FDarts 0 the fitted symbol is drawn without darts. Any nonzero dart
                        ' style draws the side dart instead, and adds the dart symbol unless the
                        ' collar is 12 or 22.
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossFitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossSideDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Both collar comparisons must be true, so the dart symbol is
                                ' skipped when the collar is either 12 or 22.
                                If (udtStyle.CollarStyle <> 12) And (udtStyle.CollarStyle <> 22) Then
                                    SymbolName = "CrissCrossDarts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

            Case "Shoulder Cut Out"
                SymbolName = "ShoulderCutOut"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Infinity"
                SymbolName = "Infinity"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Deco"
                ' A WaistFit outside 1 to 3 places no Deco body symbol, but DecoDarts below is
                ' still placed.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "DecoFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DecoSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "DecoUnfittedFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DecoUnfitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                SymbolName = "DecoDarts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' ULength 4 alone adds the short princess line to a Deco dress.
                Select Case udtStyle.ULength
                    Case 4
                        SymbolName = "PrincessShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Twist"
                SymbolName = "TwistTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Halter"
                ' A Halter style is drawn with the Jumper symbol.
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' A Dolman front layers the Kimono symbol first and then the Dolman symbol over it.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Ballet"
                ' For Ballet, collar 0 or 23 draws long tie straps and adds the facing only when
                ' SleeveStyle is above 1. Collars 29 and 15 use short straps with ribbing or a
                ' collar. Any other collar adds nothing.
                Select Case udtStyle.CollarStyle
                    Case 0, 23
                        If udtStyle.SleeveStyle > 1 Then
                            SymbolName = "OffShoulderFacingSleeve"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "TieStrapsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 29
                        SymbolName = "OffShoulderRibbing"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "TieStrapsShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "OffShoulderCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "TieStrapsShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Bandeau"
                SymbolName = "Bandeau"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' FDarts 8 adds princess seams over the Bandeau.
                If udtStyle.FDarts = 8 Then
                    SymbolName = "BandeauPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Strapped"
                SymbolName = "WideStraps"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "One Shoulder"
                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Chemise"
                SymbolName = "Chemise"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select
        ' Chooses the upper side seam line. For ULength 3 with WaistFit 1, the LStyle values
        ' listed use the standard fitted side. Any other LStyle, such as 2, 4 or 22, uses the
        ' empire variant. For example, WaistFit 1 with LStyle 4 places EmpireFittedUpperSide.
        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyle.WaistFit
                    Case 1
                        Select Case udtStyle.LStyle
                            Case 1, 3, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21

                                SymbolName = "FittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "EmpireFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        ' For semi-fitted and unfitted waists, only LStyle 4 switches to the
                        ' empire side line.
                        Select Case udtStyle.LStyle
                            Case 4
                                SymbolName = "EmpireSemiFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SemiFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.LStyle
                            Case 4
                                SymbolName = "EmpireUnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                ' Sleeve styles 22 and 23 use kimono side lines. A WaistFit outside 1 to 3 places
                ' no side line in either sub-branch.
                Select Case udtStyle.SleeveStyle
                    Case 22, 23
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "KimonoFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoSemiFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoUnFittedUpperSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyleText.UStyle
                            ' Wrap Dress gets no upper side symbol when ULength is not 3.
                            Case "Wrap Dress"

                            Case Else

                                Select Case udtStyle.WaistFit
                                    Case 1
                                        SymbolName = "FittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "SemiFittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "UnfittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select
        End Select


        ' Front darts are drawn here for every style, after the body and side symbols and before
        ' the waistline.
        If (udtStyle.PanelStyle = 2 And udtStyleText.InsetPanel = "Front") Then
            GetDressFrontDartsDrawing()
        Else
            GetDressFrontDartsDrawing()

        End If

        ' Picks the waistline by ULength. ULength 1 gives a plain waistline, and Wrap Dress gets
        ' none. ULength 2 adds a midriff treatment plus both the regular and the empire waistline.
        ' ULength 3 gives an empire waist shaped by FWaistStyle. ULength 4 gives a drop-waist
        ' line.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Wrap Dress"

                    Case Else
                        Select Case udtStyle.WaistFit

                            Case 1

                                SymbolName = "FittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "SemiFittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "UnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            Case 2
                ' A MidriffStyle text other than the three listed adds no midriff symbol, but the
                ' two waistlines below are still placed.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "EmpireFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 3

                ' FWaistStyle 1 is straight, 2 points up and 3 points down, and each is crossed
                ' with WaistFit. For example, FWaistStyle 2 with WaistFit 2 places
                ' EmpireSemiFittedPointedUp.
                Select Case udtStyle.FWaistStyle

                    Case 1

                        Select Case udtStyle.WaistFit

                            Case 1

                                SymbolName = "EmpireFittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "EmpireSemiFittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "EmpireUnfittedWaistline"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        Select Case udtStyle.WaistFit

                            Case 1

                                SymbolName = "EmpirePointedUp"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "EmpireSemiFittedPointedUp"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "EmpireUnfittedPointedUp"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select


                    Case 3

                        Select Case udtStyle.WaistFit

                            Case 1

                                SymbolName = "EmpirePointedDown"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "EmpireSemiFittedPointedDown"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "EmpireUnfittedPointedDown"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            Case 4
                ' FDarts 11 suppresses the drop-waist symbol entirely for ULength 4.
                Select Case udtStyle.FDarts
                    Case 11
                    Case Else
                        Select Case udtStyle.FWaistStyle

                            Case 1

                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "DropPointedUp"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "DropPointedDown"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

        End Select

        ' Chooses the neckline. Sundress and the criss-cross group use their own routines. The
        ' group listed next calls no neckline routine here.
        Select Case udtStyleText.UStyle
            Case "Sundress"
                GetSundressDrawing()
            Case "Criss Cross", "Ballerina", "One Shoulder", "Shoulder Drape", "Bandeau"
                GetCrissCrossDrawing()
            Case "Wrap Dress", "Yoga Top", "Twist", "Shoulder Cut Out", "Infinity", "Chemise"

            Case Else
                ' PanelStyle 1 draws no neckline. PanelStyle 2 draws one only when the numeric
                ' InsetPanel is 2. Any other PanelStyle draws the standard neckline.
                If udtStyle.PanelStyle = 1 Then
                ElseIf udtStyle.PanelStyle = 2 Then

                    If (udtStyle.InsetPanel = 2) Then
                        GetNecklineDrawing()
                    End If
                Else
                    GetNecklineDrawing()

                End If
        End Select

        ' Draws the skirt by ULength. ULength 1 or 2 uses the waist-length skirt. ULength 3 or 4
        ' uses the dress skirt and then a hem shape chosen by the LStyle text. ULength 3 accepts
        ' more skirt styles than 4.
        Select Case udtStyle.ULength
            Case 1, 2
                GetDressWaistLengthSkirtDrawing()
            Case 4
                GetDressSkirtDrawing()
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gored", "Wrap"
                        GetHemShapeDrawing()
                End Select
            Case 3
                GetDressSkirtDrawing()
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gored", "Wrap", "Side Panel", "Inset Hem", "Cabana", "Contoured", "Shirred", "Ruched"
                        GetHemShapeDrawing()
                    Case "Yoked"
                        ' A yoked skirt draws its yoke from iLength. It adds the hem shape only
                        ' for a Straight or Gored yoke with TrainStyle 0, so a train suppresses
                        ' it.
                        GetSkirtYokeDrawing(iLength)
                        Select Case udtStyleText.LYoke
                            Case "Straight", "Gored"

                                If udtStyle.TrainStyle = 0 Then GetHemShapeDrawing()

                            Case Else
                        End Select
                End Select
        End Select

        ' Sleeves, hem treatment, pleats and pockets are added last, each only when its field is
        ' set. They are layered over the finished body and skirt.
        If udtStyle.SleeveStyle > 0 Then GetSleeveDrawing()

        If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatment()

        ' Any one of the three pleat flags is enough to draw the front box pleats.
        If udtStyle.CFBoxPleat = True Or udtStyle.FKickPleat = True Or udtStyle.SsBoxPleat = True Then GetFrontBoxPleatDrawing()

        ' A nonzero value in any of the eight upper pocket fields draws all upper pockets through
        ' one call.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then GetUpperPocketDrawing()
        If udtStyle.LPocket > 0 Then GetLowerPocketDrawing()

        ' Clears any selection before the canvas is shown. ReturnVal is overwritten and not
        ' checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.Visible = True

        ' Zooming after the canvas is visible fits the view to every symbol placed above.
        gsDrawFrontCAD.ZoomAllTool()

        ' The back view is drawn only after the front is complete and displayed.
        GetDressBackDrawing()

    End Sub
End Module
