' Builds the back view of a dress on the gsDrawBackCAD canvas by stacking named drawing symbols,
' each placed at the same anchor point dpP0, and by calling helper drawing routines. The choice of
' symbols and helpers comes from the numeric style record udtStyle and its text counterpart
' udtStyleText. The one procedure first hides and clears the canvas and draws the armhole. It then
' adds style-specific symbols, the upper side, the waistline or midriff, the neckline, sleeves,
' skirt, hem treatment and pleats, in that order. Finally it deselects everything, shows the
' canvas and zooms to fit. It works through module-level state shared with the other drawing
' routines: SymbolName, iLength and ReturnVal.
Partial Module modDrawingsBack

#Region "Local Variable Declarations"

#End Region

    ''' <summary>
    ''' Redraws the whole back from scratch on every call, so calling it twice does not pile up
    ''' symbols. Each Select block below adds one layer. A style value that matches no Case in a
    ''' block simply adds nothing for that layer. No block raises an error.
    ''' </summary>
    Friend Sub GetDressBackDrawing()
        'to get the measurments first call FormatBandeauBodice(udtBodice) ....Need to use udtBandeauShape instead***************
        'Then call FormatLoungerPanty(udtLoungerPanty)      *THESE ARE GLOBAL VARIABLES WITH AN ArmableLength MEMBER  VARIABLE*
        'The button click that will call this procedure will depend on whether ArmableLength = CorsetBodice or LoungerPanty

        iLength = 1 'default = waist length
        ' The canvas stays hidden while the symbols are placed and is only made visible again
        ' after the final zoom at the end of the procedure.
        gsDrawBackCAD.Visible = False
        ' Clearing must come before any placement; otherwise symbols from the previous style
        ' selection would stay under the new ones.
        gsDrawBackCAD.ClearDrawing()

        ' The armhole is drawn for every style, before any style-specific layer.
        GetArmholeStyleBackDrawing()

        Dim sStyle As String = udtStyleText.UStyle
        ' Only these four styles get yoke and panel drawings. For any other style, BYoke and
        ' PanelStyle are ignored here even when set. "Dolman" also matches the next Select, so it
        ' gets both these drawings and its own symbols.
        Select Case sStyle
            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman"
                'Use ?BBodice? function instead of this routine so it can be called with every style. 
                'It should not remove Classic, Maternity or Tee Shirt styles.
                If udtStyle.BYoke Then
                    GetYokeBackDrawing()
                End If

                'Use ?BBodice? function instead of this routine so it can be called with every style. 
                'It should not remove Classic, Maternity or Tee Shirt styles.
                If Not udtStyle.PanelStyle = 0 Then
                    ' Any non-zero PanelStyle, including a negative one, triggers the panel
                    ' drawing.
                    GetPanelStyleBackDrawing()
                End If
            Case Else
                'MUST also check if the Armhole Style is PanelStyle
        End Select

        ' Places at most one style's symbol set, with two symbols for Dolman and can be two for
        ' Bandeau. Styles not listed place nothing in this layer.
        Select Case udtStyleText.UStyle
            Case "Ballerina" 'Webbing and Ribbonwork
                ' WaistFit 3 gives the unfitted variants and 2 the semi-fitted one. Every other
                ' value, 1 included, falls to the fitted one. For example, WaistFit 3 with
                ' HemlineSweep 2 places CrissCrossUnfittedFlaredBack, and WaistFit 3 with any
                ' other sweep places CrissCrossUnfittedBack.
                Select Case udtStyle.WaistFit
                    Case 3
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "CrissCrossUnfittedFlaredBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CrissCrossUnfittedBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        SymbolName = "CrissCrossSemiFittedBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CrissCrossFittedBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Two symbols are overlaid at the same point, Kimono first and then Dolman.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Wrap Dress"
                SymbolName = "WrapDressBackBelt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Shoulder Cut Out"
                SymbolName = "ShoulderCutOutBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Infinity"
                SymbolName = "InfinityBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Halter"
                SymbolName = "Halter"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Ballet"
                ' CollarStyle 0 or 23 gives the long tie straps and 15 or 29 the short ones. Any
                ' other collar value places no straps.
                Select Case udtStyle.CollarStyle
                    Case 0, 23 'Classic-Long
                        SymbolName = "TieStrapsLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 15, 29 'Sexy-Short
                        SymbolName = "TieStrapsShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Bandeau"
                SymbolName = "Bandeau"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The princess overlay is added on top of the Bandeau symbol already placed, not
                ' instead of it.
                If udtStyle.BDarts = 1 Then ' Princess Darts
                    SymbolName = "BandeauPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Strapped"
                SymbolName = "WideStraps"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Chooses the upper-side symbol. Hip length (3) has its own rules; every other ULength
        ' falls to Case Else, which is driven by sleeve style and waist fit.
        Select Case udtStyle.ULength
            Case 3 'hip length
                Select Case udtStyleText.UStyle
                    ' At hip length, darts are drawn only for these styles. For ULength 1, 2 and
                    ' 4, the waistline block below calls the darts drawing for every style.
                    Case "Classic", "Tee Shirt", "Tie Top", "Ballet", "One Shoulder"
                        GetDressBackDartsDrawing()
                    Case Else
                End Select

                Select Case udtStyle.WaistFit
                    Case 1
                        Select Case udtStyle.LStyle
                            ' Lists every LStyle from 1 to 21 except 2 and 4. LStyle 2, 4, 0 and
                            ' values above 21 all reach the Empire branch. A train also forces the
                            ' Empire symbol. For example, LStyle 1 with TrainStyle 0 places
                            ' FittedUpperSide, while LStyle 1 with TrainStyle 2 or LStyle 4 places
                            ' EmpireFittedUpperSide.
                            Case 1, 3, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21 'Not Empire Line
                                If udtStyle.TrainStyle > 0 Then
                                    SymbolName = "EmpireFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case Else 'Empire Line
                                SymbolName = "EmpireFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        ' Semi-fitted uses the Empire variant when LStyle is 4 or a train is set,
                        ' and the plain variant otherwise.
                        If udtStyle.LStyle = 4 Then
                            SymbolName = "SemiFittedEmpireUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            If udtStyle.TrainStyle > 0 Then
                                SymbolName = "SemiFittedEmpireUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "SemiFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    ' Same rule as the semi-fitted case: LStyle 4 or a train gives the Empire
                    ' variant. Unlike the fitted case, LStyle 2 here gets the plain symbol.
                    Case 3 'Unfitted
                        If udtStyle.LStyle = 4 Then
                            SymbolName = "EmpireUnfittedUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            If udtStyle.TrainStyle > 0 Then
                                SymbolName = "EmpireUnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                End Select

            Case Else 'Not hip length
                ' SleeveStyle 22 or 23 replaces the normal upper side with a kimono version. A
                ' WaistFit outside 1 to 3 then places nothing.
                Select Case udtStyle.SleeveStyle
                    Case 22, 23 ' Kimono 'could change these settings to module level constants
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "KimonoFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoSemiFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoUnFittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' Infinity skips the upper-side symbol. Because this branch only runs when
                        ' ULength is not 3, only ULength 2 actually places EmpireLowerSide here.
                        ' ULength 1 or 4 places nothing.
                        If udtStyleText.UStyle = "Infinity" Then
                            Select Case udtStyle.ULength
                                Case 2, 3 '(HipLength or EmpireLine)
                                    SymbolName = "EmpireLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "FittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SemiFittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
        End Select

        ' Chooses the waistline or midriff layer by ULength. ULength 3 is the only length that
        ' does not call the darts drawing in this block.
        Select Case udtStyle.ULength
            Case 1 'ULength    '1 = Waist Length; 2 = Under Breast Length, 3 = Hip Length, 4 = Empire Line
                ' Darts are drawn before the waistline symbol for waist length, whatever the
                ' style.
                GetDressBackDartsDrawing()
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2 ' "Under Breast Length" 
                GetDressBackDartsDrawing()
                ' The midriff treatment is matched on its text value. Any other text adds no
                ' midriff symbol but still gets a waistline.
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
                    Case Else
                End Select
                ' Under-breast length stacks two symbols for the same fit, the plain waistline and
                ' its Empire counterpart.
                Select Case udtStyle.WaistFit  '1 = Fitted; 2 = Semi-Fitted; 3 = Unfitted 
                    Case 1
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' FWaistStyle (1 straight, 2 pointed up, 3 pointed down) crossed with WaistFit (1 to
            ' 3) selects one of nine symbols. For example, FWaistStyle 2 with WaistFit 3 places
            ' EmpireUnfittedPointedUp. A value outside 1 to 3 in either field places nothing.
            Case 3 'Hip "EmpireWaistStyle"
                Select Case udtStyle.FWaistStyle
                    Case 1 'Straight
                        Select Case udtStyle.WaistFit  '1 = Fitted; 2 = Semi-Fitted; 3 = Unfitted 
                            Case 1
                                SymbolName = "EmpireFittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "EmpireSemiFittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "EmpireUnfittedWaistline"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Pointed Up
                        Select Case udtStyle.WaistFit  '1 = Fitted; 2 = Semi-Fitted; 3 = Unfitted 
                            Case 1
                                SymbolName = "EmpirePointedUp"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "EmpireSemiFittedPointedUp"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "EmpireUnfittedPointedUp"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'Pointed Down
                        Select Case udtStyle.WaistFit  '1 = Fitted; 2 = Semi-Fitted; 3 = Unfitted 
                            Case 1
                                SymbolName = "EmpirePointedDown"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "EmpireSemiFittedPointedDown"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "EmpireUnfittedPointedDown"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' The darts drawing comes first, then the back waist shape chosen by BWaistStyle 1 to
            ' 3. Other BWaistStyle values add only the darts.
            Case 4
                GetDressBackDartsDrawing()
                Select Case udtStyle.BWaistStyle  '(1 & 2)=Darts; 3 = Straight Short(1 = Straight-Short; 2 = Drop Point; 3 = Drop Point)
                    Case 1
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DropPointedUp"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "DropPointedDown"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' These three styles get no neckline routine here, since their neckline comes from the
        ' style symbol placed earlier. Every style not named in a Case goes to the general
        ' neckline routine.
        Select Case udtStyleText.UStyle
            Case "Yoga Top", "Shoulder Cut Out", "Infinity"

            Case "Sundress"
                GetSundressBackDrawing() 'sets neckline & ShoulderStrapThickness; 
            Case "Halter"
                GetHalterNecklineBackDrawing() 'sets neckline & ShoulderStrapThickness
            Case "Bandeau", "Ballerina", "Shoulder Drape", "One Shoulder"
                GetBandeauBackDrawing()
            Case Else
                GetNecklineBackDrawing() 'sets neckline & ShoulderStrapThickness; also determines the BNeckStyle
        End Select

        ' SleeveStyle 0, or a negative value, means no sleeve drawing. This check is separate from
        ' the kimono upper-side choice above, so SleeveStyle 22 or 23 also gets a sleeve drawing.
        If udtStyle.SleeveStyle > 0 Then
            GetSleeveBackDrawing()
        End If

        ' Chooses the skirt layer. iLength, set to 1 at the start, is what the train and
        ' skirt-yoke routines receive. Where a train is set and honoured, it replaces the skirt
        ' body and hem shape.
        Select Case udtStyle.ULength ' 'ULength '2 = Under Breast Length, 3 = Hip Length, 4 = Empire Line
            Case 1, 2 'Waist and Under Breast length
                If udtStyle.TrainStyle > 0 Then
                    GetSkirtTrainBackDrawing(iLength)
                Else
                    GetDressWaistLengthSkirtBackDrawing() 'Does anything for "Straight" Skirt Style, but nothing for "Wrap" Skirt Style
                End If
            ' At Empire length, the train is honoured only for Classic, Gored and Wrap skirts.
            Case 4 'Empire Line
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gored", "Wrap"
                        If udtStyle.TrainStyle > 0 Then
                            GetSkirtTrainBackDrawing(iLength)
                        Else
                            GetDressSkirtBackDrawing()
                            GetHemShapeBackDrawing()
                        End If
                    ' Other skirt styles at Empire length draw the skirt body without a hem shape,
                    ' and TrainStyle is not consulted.
                    Case Else
                        GetDressSkirtBackDrawing() 'Could add a call to Empire Gore drawing here
                End Select
            Case 3 'Hip length
                If udtStyle.TrainStyle > 0 Then
                    GetSkirtTrainBackDrawing(iLength)
                Else
                    ' At hip length without a train, the skirt body is drawn first so that any hem
                    ' shape or skirt yoke is layered over it.
                    GetDressSkirtBackDrawing()
                    Select Case udtStyleText.LStyle
                        ' These skirt styles get the hem shape directly after the skirt body.
                        ' Skirt styles not listed here or as Yoked get no hem shape.
                        Case "Classic", "Gored", "Wrap", "Side Panel", "Inset Hem", "Cabana", "Contoured", "Shirred", "Ruched"
                            GetHemShapeBackDrawing()
                        ' For a yoked skirt, the skirt yoke is drawn before the hem shape. The hem
                        ' shape is added only when the yoke text is Straight or Gored.
                        Case "Yoked"
                            'Could change placement of put hemline after this call so it would line up with the hip insit.
                            Call GetSkirtYokeBackDrawing(iLength)
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 0 Then
                                        GetHemShapeBackDrawing()
                                    End If
                            End Select
                    End Select
                End If
        End Select

        ' The hemline treatment is layered after the skirt and hem shape have been placed.
        If udtStyle.HemlineTreatment > 0 Then
            GetHemlineTreatmentBackDrawing()
        End If

        ' One pleat drawing covers all three pleat flags. It runs once when any of them is set.
        If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then
            GetBackBoxPleatDrawing()
        End If

        ' Deselects everything before the canvas is shown again. The result is kept in the shared
        ' ReturnVal.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool() '16524

    End Sub

End Module
