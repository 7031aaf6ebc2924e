' Builds the back view of a pants pattern on the gsDrawBackCAD canvas by placing named drawing
' symbols, all at the shared point dpP0, chosen from the style settings held in modStructures. The
' style text (LStyle) picks which body, crotch and leg symbols go down. The numeric options
' (length, leg style, crotch cut, hemline, waist, waist fit, closure) then refine each choice into
' one PlaceBackDrawingSymbolBP call. The steps run in a fixed order: hide and clear the canvas,
' place body and leg symbols per style, add the hemline through GetPantsBackHemlineDrawing for the
' listed styles, add the Jeans yoke, then the waistband, the side gusset and the back pockets
' through GetPantsPocketBackDrawing, and finally deselect, show and zoom. SymbolName and iLength
' are shared variables that each step overwrites just before use.
Imports DevExpress.XtraNavBar
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Math
Imports DevExpress.XtraEditors

Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads only udtStyle and udtStyleText, so the
    ''' caller must fill both before calling. Its whole effect is the set of symbols left on
    ''' gsDrawBackCAD. Each call rebuilds the back view from scratch.
    ''' </summary>
    Friend Sub GetPantsBackDrawing()
        ' iLength keeps the length option for the rest of the routine. Values 1 to 5 pick the
        ' shorts, Bermuda, knee, capri and full-length symbol sets, going by the symbol names used
        ' below. Any other value matches no length Case, so no length-specific symbol is placed,
        ' while crotch, waistband, closure and pocket symbols still are.
        iLength = modStructures.udtStyle.PantLenOption
        ' The canvas stays hidden while symbols are cleared and placed and is shown again only at
        ' the very end. Because there is no error handling, an exception part-way through leaves
        ' it hidden.
        gsDrawBackCAD.Visible = False
        ' Clearing first keeps the symbols of the previously drawn style from staying on the
        ' canvas and stacking with the new ones.
        gsDrawBackCAD.ClearDrawing()

        ' The style text is compared against literal names. A value with no matching Case places
        ' none of the body symbols in this block; only the later hemline (for listed styles),
        ' waistband, gusset and pocket steps can add anything.
        Select Case modStructures.udtStyleText.LStyle
            ' This group shares one path. Yoked, Bike Pants, Chevron and Puzzle add their own
            ' extras further down, and Jeans gets its yoke only after the hemline step.
            Case "Classic", "Jeans", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Stretch Yoke", "Bike Pants", "Chevron", "Puzzle", "Yoked"

                ' FittedLowerSide, PantCrotch and BackCrotch form the base that most branches
                ' place first. Pegged leaves out FittedLowerSide, Booty and Running Shorts swap
                ' BackCrotch for LeotardBackCrotch, and Briefs and Tap Shorts use their own sets.
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' In this group only crotch cut 2 adds a trouser-leg outline; every other crotch
                ' cut value adds nothing here. For example, Classic with CrotchCut 2,
                ' PantLenOption 5, PantLegStyle 3 and PantsHemline 0 places FittedLowerSide,
                ' PantCrotch, BackCrotch, TrouserFlared and then FlaredAnkle. The same inputs with
                ' CrotchCut 1 drop TrouserFlared.
                Select Case modStructures.udtStyle.CrotchCut

                    Case 2
                        ' Lengths 1 to 4 each map to one trouser symbol whatever the leg style.
                        ' Only full length (5) also looks at the leg style.
                        Select Case iLength
                            Case 1
                                SymbolName = "TrousersShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                ' Leg styles 2 and 4 share the plain "Trousers" outline. A leg
                                ' style outside 1 to 5 places no trouser outline at full length.
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 1
                                        SymbolName = "TrouserSlim"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2, 4
                                        SymbolName = "Trousers"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrouserFlared"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrouserBootCut"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select

                ' This adds the hem edge for the chosen length, and for capri and full length also
                ' for the leg style.
                Select Case modStructures.udtStyle.PantsHemline

                    ' The empty Case 5 means hemline option 5 places no hem symbol. Case Else
                    ' covers every other value, including 0.
                    Case 5
                    Case Else
                        ' Shorts, Bermuda and knee lengths use one hem symbol each regardless of
                        ' leg style.
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                ' In capri length each leg style 1 to 5 has its own hem symbol.
                                ' Going by the names, 1 is slim, 2 tapered, 3 flared, 4 straight
                                ' and 5 boot cut. Any other value places no capri hem.
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                ' Full length uses the same leg style mapping as capri, with ankle
                                ' symbols instead.
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                ' Yoked adds a facing and a yoke at the waist. In the later waistband step, Yoked
                ' with waist 1 or 3 places nothing, so in that case these two are its only waist
                ' symbols.
                If modStructures.udtStyleText.LStyle = "Yoked" Then
                    SymbolName = "FacingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "YokedWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                If modStructures.udtStyleText.LStyle = "Bike Pants" Then
                    SymbolName = "BikePants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Chevron has symbols only for leg styles 1, 3 and 5. Leg styles 2 and 4 add no
                ' chevron symbol, though the trouser and hem symbols above still apply.
                If modStructures.udtStyleText.LStyle = "Chevron" Then
                    Select Case modStructures.udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "ChevronSlim"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ChevronFlared"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "ChevronBootCut"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Puzzle adds its symbol only at capri (4) or full (5) length. The shorter lengths
                ' get only the shared symbols.
                If modStructures.udtStyleText.LStyle = "Puzzle" Then
                    Select Case iLength
                        Case 4
                            SymbolName = "PuzzleCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "Puzzle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Closure 15 adds the fitted side-seam placket. The same check is repeated for
                ' Princess and Palazzo, while Side Placket places this symbol unconditionally.
                If modStructures.udtStyle.LClosure = 15 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Side Placket ignores CrotchCut, PantLegStyle and PantsHemline. It always uses
            ' straight hems and pairs each length with the matching placket symbol.
            Case "Side Placket"

                ' Here the fitted placket is placed before the base symbols rather than after
                ' them.
                SymbolName = "SsPlacketFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' A length outside 1 to 5 places neither a hem nor a placket for this style,
                ' leaving only the fitted placket and the base symbols.
                Select Case iLength

                    Case 1
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacketShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacketBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacketCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        SymbolName = "StraightAnkle"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacket"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Princess follows the first group's pattern, but it adds PrincessWaist and always
            ' places the trouser outline without checking CrotchCut. It has none of the Yoked,
            ' Chevron or Puzzle extras.
            Case "Princess"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' PrincessWaist goes between PantCrotch and BackCrotch, so it is placed in that
                ' order relative to them.
                SymbolName = "PrincessWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrousersBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrousersKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TrousersCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        ' The cases are listed in a different order than in the first group, but
                        ' the mapping is the same: 1 slim, 2 and 4 plain, 3 flared, 5 boot cut.
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 2, 4
                                SymbolName = "Trousers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "TrouserSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrouserFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "TrouserBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' This is the same hem selection as in the first group, with hemline 5 again
                ' adding no hem.
                Select Case modStructures.udtStyle.PantsHemline

                    Case 5
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                ' Closure 15 adds the fitted side-seam placket for Princess, the same as for the
                ' first group.
                If modStructures.udtStyle.LClosure = 15 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' 12 Gore and Ruched share this branch. Ruched only adds ruching symbols next to the
            ' waist and panel symbols chosen below.
            Case "12 Gore", "Ruched"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' PrincessWaist and PanelHipCurve sit between the crotch symbols, so both panel
                ' styles carry the princess waist shaping.
                SymbolName = "PrincessWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PanelHipCurve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The trouser outline is placed unconditionally here too, using the same length
                ' and leg style mapping as for Princess.
                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrousersBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrousersKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TrousersCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 2, 4
                                SymbolName = "Trousers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "TrouserSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrouserFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "TrouserBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' This waist ruching is placed once per call, before the length-specific ruching
                ' below.
                If modStructures.udtStyleText.LStyle = "Ruched" Then
                    SymbolName = "RuchingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Each length gets a panel symbol, and for Ruched a matching ruching symbol placed
                ' right after it. For example, Ruched at length 4 with leg style 2 falls into Case
                ' Else and places PanelPantCapri, then RuchingCapri.
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The ruching symbol is added only when the style text is exactly
                        ' "Ruched"; 12 Gore gets the panel symbol alone.
                        If modStructures.udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If modStructures.udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 3
                        SymbolName = "PanelPantKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If modStructures.udtStyleText.LStyle = "Ruched" Then
                            SymbolName = "RuchingKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 4
                        ' In capri length, slim (1), flared (3) and boot cut (5) have dedicated
                        ' panel symbols. Everything else goes to the generic capri panel.
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriSlimCut"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 3
                                SymbolName = "PanelPantFlaredCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriFlared"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 5
                                SymbolName = "PanelPantBootCutCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapriBootCut"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            ' Case Else catches leg styles 2 and 4 and any value outside 1 to 5,
                            ' so a capri panel is always placed at length 4.
                            Case Else
                                SymbolName = "PanelPantCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    Case 5
                        ' Full length mirrors the capri mapping. Leg styles 1, 3 and 5 get
                        ' dedicated panels, and everything else gets the generic panel.
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingSlim"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 3
                                SymbolName = "PanelPantFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingFlared"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            Case 5
                                SymbolName = "PanelPantBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "RuchingBootCut"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            ' As at capri length, leg styles 2, 4 and any out-of-range value share
                            ' the generic full-length panel.
                            Case Else
                                SymbolName = "PanelPant"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                If modStructures.udtStyleText.LStyle = "Ruched" Then
                                    SymbolName = "Ruching"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select

                ' This is the shared hem selection, so every leg style 1 to 5 has a capri and an
                ' ankle hem here. Hemline 5 again adds none.
                Select Case modStructures.udtStyle.PantsHemline

                    Case 5
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' Sweat and Dojo Pants use straight hems only, regardless of leg style, and have no
            ' crotch-cut or trouser outline step.
            Case "Sweat Pants", "Dojo Pants"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Unlike the other styles, hem symbols are added only when PantsHemline is exactly
                ' 0. Any other value, including 5, leaves the hem off in this block.
                Select Case modStructures.udtStyle.PantsHemline

                    Case 0
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "StraightAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Tiered does not appear in the later hemline list, so only the symbol chosen here
            ' marks its leg ends.
            Case "Tiered"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Capri length (4) uses TieredCapri. Every other length, including shorts and
                ' values outside 1 to 5, falls into Case Else and uses the full Tiered symbol.
                Select Case iLength
                    Case 4
                        SymbolName = "TieredCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Tiered"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Palazzo has no hem select of its own in this block, but it is in the later
            ' GetPantsBackHemlineDrawing list.
            Case "Palazzo"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' There is one culotte symbol per length, with no leg style variant. A length
                ' outside 1 to 5 places none.
                Select Case iLength
                    Case 1
                        SymbolName = "CulottesShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CulottesBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CulottesKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CulottesCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "Culottes"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Closure 15 adds the fitted side-seam placket for Palazzo as well.
                If modStructures.udtStyle.LClosure = 15 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If


            ' Contoured has no length or hem selection here and is not in the later hemline list.
            ' Its leg shape comes only from ContouredBack and the base symbols.
            Case "Contoured"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "ContouredBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Leggings choose by length only. Leg style and PantsHemline are not read in this
            ' branch, though the style still goes through GetPantsBackHemlineDrawing later.
            Case "Leggings"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1
                        SymbolName = "LeggingsShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LeggingsBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LeggingsKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LeggingsCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "Leggings"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Pegged is one of the branches that places no FittedLowerSide; only the crotch
            ' symbols precede its peg-top leg.
            Case "Pegged"

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' There is one peg-top symbol per length; a value outside 1 to 5 leaves only the
                ' crotch symbols.
                Select Case iLength
                    Case 1
                        SymbolName = "PegTopShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PegTopBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PegTopKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PegTopCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "PegTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Side Panel uses the panel symbols of 12 Gore, without PrincessWaist and without any
            ' ruching.
            Case "Side Panel"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PanelHipCurve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The lengths map as in the 12 Gore branch. At capri and full length, only slim
                ' (1) has its own panel and every other leg style uses the generic one.
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelPantKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Leg style 1 gets the slim capri panel; Case Else covers every other
                        ' value, so a capri panel is always placed.
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPantCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case modStructures.udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPant"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' This hem select handles only leg styles 1, 2 and 4 at capri and full length.
                ' Flared (3) and boot cut (5) Side Panel pants place no hem symbol here.
                Select Case modStructures.udtStyle.PantsHemline

                    Case 5
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case modStructures.udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' Briefs have no BackCrotch and no length selection, and are not in the hemline list.
            ' These three symbols make up their whole body outline.
            Case "Briefs"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Tap Shorts place a single symbol chosen by waist type and none of the base symbols.
            Case "Tap Shorts"

                ' Waist type 2 selects the plain TapPants symbol. Every other waist value,
                ' including ones with no waistband case below, selects the elastic variant.
                Select Case modStructures.udtStyle.LWaist
                    Case 2
                        SymbolName = "TapPants"
                    Case Else
                        SymbolName = "TapPantsElastic"
                End Select
                ' The call sits after the Select, so whichever name was assigned is placed exactly
                ' once.
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Booty and Running Shorts replace BackCrotch with LeotardBackCrotch and have no
            ' length or leg style choice.
            Case "Booty Shorts", "Running Shorts"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Because this is the only branch that uses LeotardBackCrotch, changing the crotch
                ' for these styles does not touch the other styles.
                SymbolName = "LeotardBackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BootyShortsBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' The hemline step runs only for the styles listed here. Tiered, Contoured, Briefs, Tap
        ' Shorts, Booty Shorts and Running Shorts are left out.
        Select Case modStructures.udtStyleText.LStyle
            ' Convertible is listed here but has no branch in the body Select above. For
            ' Convertible, this hemline call is the first thing drawn after clearing.
            Case "Sweat Pants", "Dojo Pants", "Jeans", "12 Gore", "Palazzo", "Convertible",
                "Side Placket", "Princess", "Pegged", "Side Panel", "No Sideseam",
                "Stretch Yoke", "Bike Pants", "Puzzle", "Leggings", "Chevron",
                "Classic", "Ruched", "Yoked", "Boyfriend", "No Ss Boyfriend"
                ' This call comes after all body and leg symbols, so the hemline symbols are
                ' placed on top of them in call order.
                Call GetPantsBackHemlineDrawing()
            Case Else
        End Select

        ' The Jeans yoke is placed after the hemline step, even though Jeans otherwise follows the
        ' same path as Classic.
        Select Case modStructures.udtStyleText.LStyle

            Case "Jeans"

                SymbolName = "ClassicJeansYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' --- Draw Waistband ---
        Select Case modStructures.udtStyle.LWaist
            ' Waist types 1 and 3 are handled together. Gathers and closures are added only for
            ' styles that reach Case Else.
            Case 1, 3
                Select Case modStructures.udtStyleText.LStyle
                    ' This empty Case gives Yoked and Tap Shorts no waistband, gathers or closure
                    ' under these waist types. Yoked already has its facing and yoke from the body
                    ' step.
                    Case "Yoked", "Tap Shorts"
                    ' Dojo Pants get a plain waistband instead of the elastic one, and no gathers
                    ' or closure symbols.
                    Case "Dojo Pants"
                        SymbolName = "Waistband"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Stretch Yoke gets its own yoke symbol in place of the elastic waist, again
                    ' with no gathers or closure.
                    Case "Stretch Yoke"
                        SymbolName = "StretchYoke"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Every other style under waist 1 or 3 gets the elastic waist, followed by
                    ' optional gathers and closure.
                    Case Else
                        SymbolName = "ElasticWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Waist fit 2 adds semi-fitted gathers and 3 adds unfitted gathers. Any
                        ' other value adds no gathers.
                        Select Case modStructures.udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' Closure 1 adds a centre zipper and button and closure 6 a side one.
                        ' Other closure values, such as 15 or 16, are handled elsewhere or add
                        ' nothing here.
                        Select Case modStructures.udtStyle.LClosure
                            Case 1
                                SymbolName = "ZipperButton"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6
                                SymbolName = "SideZipperButton"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Under waist type 6, only the ribbing depends on style. The gathers and closure
            ' selections below run for every style, including Tap Shorts and Tap Pants.
            Case 6

                ' Tap Shorts and Tap Pants skip the ribbed waist. Every other style, including
                ' ones with no body branch above, gets it.
                Select Case modStructures.udtStyleText.LStyle
                    Case "Tap Shorts", "Tap Pants"

                    Case Else
                        SymbolName = "RibbingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case modStructures.udtStyle.WaistFit
                    Case 2
                        SymbolName = "SemiFittedGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' This closure mapping is the same as under waist 1 and 3.
                Select Case modStructures.udtStyle.LClosure
                    Case 1
                        SymbolName = "ZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        SymbolName = "SideZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Waist type 2 adds a plain waistband for every style, Tap Shorts included.
            Case 2
                SymbolName = "Waistband"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Here the closure is placed before the gathers, the reverse of the waist 1, 3 and
                ' 6 cases, so the two symbols go down in that order.
                Select Case modStructures.udtStyle.LClosure
                    Case 1
                        SymbolName = "ZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        SymbolName = "SideZipperButton"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case modStructures.udtStyle.WaistFit
                    Case 2
                        SymbolName = "SemiFittedGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedGathers"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Waist type 7 adds only a facing, with no gathers or closure symbols.
            Case 7
                SymbolName = "FacingWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Waist type 5 always adds the high waist and its zipper. The style decides which
            ' extra panel lines follow.
            Case 5

                SymbolName = "HighWaistNoDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "HighWaistNoDartsZipper"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Gored appears only here, with no branch in the body Select. Styles not listed
                ' get just the two high-waist symbols.
                Select Case modStructures.udtStyleText.LStyle
                    Case "Gored"
                        SymbolName = "HighWaistGored"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gored adds the side panel line only when NumGores is exactly 2; any
                        ' other gore count gets HighWaistGored alone.
                        If modStructures.udtStyle.NumGores = 2 Then
                            SymbolName = "HighWaistSidePanel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Ruched always gets both the gored and the side panel high-waist lines, with
                    ' no gore count check.
                    Case "Ruched"
                        SymbolName = "HighWaistGored"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "HighWaistSidePanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Side Panel gets only the side panel line on the high waist.
                    Case "Side Panel"
                        SymbolName = "HighWaistSidePanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Closure 16 is the only value handled here. It adds the side gusset whatever the waist
        ' type, and waist types 1, 3, 2 and 6 do not match 16 in their own closure selects.
        Select Case modStructures.udtStyle.LClosure
            Case 16
                SymbolName = "SideGusset"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The side zipper button is added only with waist type 2 or 11. Waist 11 has no
                ' waistband case above, so for it this may be the only waist-area symbol.
                If modStructures.udtStyle.LWaist = 2 Or modStructures.udtStyle.LWaist = 11 Then
                    SymbolName = "SideZipperButton"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

        ' Pockets are placed last among the symbols, after the waistband and gusset, and are drawn
        ' by the separate pocket routine.
        Call GetPantsPocketBackDrawing()

        ' Deselecting before the canvas is shown means no symbol placed above is left selected.
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        ' The canvas is shown again only after every symbol, including the pockets, has been
        ' placed.
        gsDrawBackCAD.Visible = True
        ' This is called last, so the zoom takes in every symbol placed during this call.
        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
