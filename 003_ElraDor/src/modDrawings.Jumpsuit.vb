' Builds the jumpsuit drawing on the gsDrawFrontCAD canvas by choosing named symbols from the
' numeric codes in udtStyle and the text codes in udtStyleText, then placing each one at dpP0. The
' global SymbolName is overwritten before every PlaceDrawingSymbolBP call, so each assignment only
' lasts until the next placement. The canvas is hidden and cleared first, then layered in a fixed
' order: armhole, yoke and panels, body outline, upper side seam, darts, waistline, neckline or
' crotch details, pants, sleeves and pockets. Control then passes to GetJumpsuitBackDrawing, once
' this canvas has been shown again and zoomed.
Option Strict Off
Option Explicit On

Partial Module modDrawings
	
	'********************************************************************************************************
    '
    ' Procedure Name:   GetJumpsuitDrawing
    ' Purpose:          Function draws Jumpsuit in specified view
    '
    ' Calls:            ClearDrawing, PlaceDrawingSymbolBP
    '                   GetArmholeStyleDrawing
    '                   GetYokeFrontDrawing
    '                   GetPanelStyleDrawing
    '                   GetDressFrontDartsDrawing
    '                   GetUpperPocketDrawing
    '                   GetLowerPocketDrawing
    '
    '********************************************************************************************************

    Friend Sub GetJumpsuitDrawing()
        ' The canvas stays hidden until every piece below has been placed, and it is cleared so
        ' the symbols land on an empty drawing rather than on top of an earlier one.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' The armhole is drawn for every style, before any style-specific symbol.
        GetArmholeStyleDrawing() 'Armhole style

        ' Only these five UStyle values get a front yoke or panel pieces. FYoke and PanelStyle are
        ' used as truth tests, so any nonzero value makes the call.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sleeveless", "Dolman", "Kimono"
                If udtStyle.FYoke Then
                    GetYokeFrontDrawing()
                End If
                If udtStyle.PanelStyle Then 'Panel Style (front=1, back=2)
                    GetPanelStyleDrawing()
                End If
        End Select

        ' This switch places the body outline. "Dolman" and "Kimono" also matched the switch
        ' above, so they can get yoke or panel pieces as well as an outline. Styles not listed
        ' here, such as "Classic" or "Sundress", place no outline at this step.
        Select Case udtStyleText.UStyle

            Case "Criss Cross", "Ballerina"
                ' Any WaistFit other than 2 or 3 falls into the fitted branch, including 0. For
                ' example, WaistFit 3 with HemlineSweep 2 places "CrissCrossUnfittedFlared", while
                ' WaistFit 3 with any other sweep places "CrissCrossUnfitted".
                Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                    Case 3 'Unfitted
                        Select Case udtStyle.HemlineSweep 'Hemline Sweep
                            Case 2 'flared
                                SymbolName = "CrissCrossUnfittedFlared"
                            Case Else
                                SymbolName = "CrissCrossUnfitted"
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'semi-fitted 
                        SymbolName = "CrissCrossSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'fitted
                        ' FDarts 0 gives the plain fitted outline. Any other value gives the
                        ' side-dart outline, plus the extra darts symbol unless CollarStyle is 12
                        ' or 22.
                        Select Case udtStyle.FDarts
                            Case 0
                                SymbolName = "CrissCrossFitted"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Sideseam dart
                                SymbolName = "CrissCrossSideDart"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.CollarStyle <> 12 And udtStyle.CollarStyle <> 22 Then
                                    SymbolName = "CrissCrossDarts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

            Case "Infinity"
                SymbolName = "Infinity"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Deco" 'adds deco front darts and fitted outline
                ' This switch has no Case Else, so a WaistFit outside 1 to 3 places no Deco
                ' outline. "DecoDarts" below is still placed for every Deco garment.
                Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                    Case 1 'Fitted
                        SymbolName = "DecoFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DecoSemiFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Unfitted
                        Select Case udtStyle.HemlineSweep 'Hemline Sweep
                            Case 2 'flared
                                SymbolName = "DecoUnfittedFlared"
                            Case Else
                                SymbolName = "DecoUnfitted"
                        End Select
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "DecoDarts"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Halter"
                ' Halter has no symbol of its own and reuses the "Jumper" symbol.
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Dolman"
                ' Dolman is drawn as the Kimono outline with the Dolman symbol layered on top at
                ' the same point.
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Ballet"

                ' Only CollarStyle 0, 23, 29 and 15 place anything here. Values 0 and 23 add the
                ' facing sleeve only when SleeveStyle is above 1, then long tie straps. Values 29
                ' and 15 use short straps. Any other collar value draws no Ballet pieces.
                Select Case udtStyle.CollarStyle

                    Case 0

                        If udtStyle.SleeveStyle > 1 Then
                            SymbolName = "OffShoulderFacingSleeve"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        SymbolName = "TieStrapsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                    Case 23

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
                ' The princess overlay is added only when FDarts is exactly 8.
                If udtStyle.FDarts = 8 Then
                    SymbolName = "BandeauPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Strapped" 'Black sun dress style
                SymbolName = "WideStraps"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "One Shoulder" 'Black sun dress style
                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' With ULength 3 the standard upper-side symbols are used whatever the sleeve. Other
        ' lengths switch to the Kimono variants when SleeveStyle is 22 or 23. A WaistFit outside 1
        ' to 3 places no upper side in either case.
        If udtStyle.ULength = 3 Then 'Empire
            Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                Case 1  'fitted
                    SymbolName = "FittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2  'Semi-Fitted
                    SymbolName = "SemiFittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3  'unfitted
                    SymbolName = "UnfittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            Select Case udtStyle.SleeveStyle

                Case 22, 23

                    Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                        Case 1  'fitted
                            SymbolName = "KimonoFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'Semi-Fitted
                            SymbolName = "KimonoSemiFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'unfitted
                            SymbolName = "KimonoUnFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Else

                    Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                        Case 1  'fitted
                            SymbolName = "FittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'Semi-Fitted
                            SymbolName = "SemiFittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'unfitted
                            SymbolName = "UnfittedUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        If udtStyle.PanelStyle = 2 And udtStyleText.InsetPanel = "Front" Then
            GetDressFrontDartsDrawing() 'creates the front darts or princess darts
        Else
            GetDressFrontDartsDrawing() 'creates the front darts or princess darts
        End If

        ' ULength 1 draws a plain waistline and ULength 3 only the empire waistline. ULength 2
        ' draws an optional midriff detail plus both waistlines. For example, ULength 2, WaistFit
        ' 2 and MidriffStyle "Pleated" place MidriffPleats, SemiFittedWaistline and
        ' EmpireSemiFittedWaistline. Other ULength values draw no waistline.
        Select Case udtStyle.ULength  'Length

            Case 1  'Jumpsuit with waist

                Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                    Case 1  'fitted
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'Semi-Fitted
                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'unfitted
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 2  'length = midriff

                ' A MidriffStyle other than these three text values adds no midriff detail, but
                ' the two waistlines below are still drawn.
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

                Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                    Case 1  'fitted
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'Semi-Fitted
                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'unfitted
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3 'Empire

                Select Case udtStyle.WaistFit  'Waistline fit (1-Fitted, 2-Semi Fitted, 3-Unfitted)
                    Case 1  'fitted
                        SymbolName = "EmpireFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'Semi-Fitted
                        SymbolName = "EmpireSemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'unfitted
                        SymbolName = "EmpireUnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Infinity gets a crotch symbol instead of a neckline, with an empire crotch added for
        ' lengths 2 and 3. Sundress, Criss Cross and Bandeau hand this step to their own routines.
        Select Case udtStyleText.UStyle
            Case "Infinity"
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    SymbolName = "EmpirePantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Sundress"
                GetSundressDrawing()
            Case "Criss Cross", "Bandeau"
                GetCrissCrossDrawing()

            Case Else
                ' FNeckline 13 replaces the neckline routine with the surplice neck, surplice
                ' extension and double crotch extension symbols.
                If udtStyle.FNeckline = 13 Then
                    SymbolName = "SurpliceNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SurpliceExtension"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DblCrotchExtension"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' UClosure 2, 3 or 4 always draws the neckline. Otherwise the panel style
                    ' decides. PanelStyle 1 never calls GetNecklineDrawing and only adds
                    ' BackEmpire at empire length. PanelStyle 2 calls it only when the numeric
                    ' udtStyle.InsetPanel is 2, not the text field tested earlier. With no panel
                    ' style, it is always called.
                    Select Case udtStyle.UClosure

                        Case 2, 3, 4
                            GetNecklineDrawing()

                        Case Else

                            If udtStyle.PanelStyle = 1 Then
                                If udtStyle.ULength = 3 Then
                                    SymbolName = "BackEmpire"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ElseIf udtStyle.PanelStyle = 2 Then
                                If udtStyle.InsetPanel = 2 Then
                                    GetNecklineDrawing()
                                Else
                                    If udtStyle.ULength = 3 Then
                                        SymbolName = "BackEmpire"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If
                            Else
                                GetNecklineDrawing()
                            End If
                    End Select
                End If
        End Select

        ' The pants are drawn for every style, after all bodice pieces.
        GetJumpsuitPantsDrawing()

        ' SleeveStyle 0 skips the sleeve routine entirely.
        If udtStyle.SleeveStyle > 0 Then
            GetSleeveDrawing()
        End If

        ' A positive value in any one of the eight upper pocket fields triggers a single call. The
        ' routine is not called once per pocket.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            GetUpperPocketDrawing()
        End If

        ' A positive LPocket triggers the lower pocket routine.
        If udtStyle.LPocket > 0 Then
            GetLowerPocketDrawing()
        End If

        ' Everything is deselected before the canvas is shown. ReturnVal is assigned but not
        ' tested here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll() '3-31-06
        gsDrawFrontCAD.Visible = True
        ' Zooming happens after the canvas is made visible, so the view fits all the symbols
        ' placed above.
        gsDrawFrontCAD.ZoomAllTool()
        ' The back drawing is built last, after this canvas is finished and shown.
        GetJumpsuitBackDrawing()
    End Sub
End Module
