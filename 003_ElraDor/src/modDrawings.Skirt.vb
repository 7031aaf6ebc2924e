' Builds the front flat sketch of a skirt on the front CAD canvas by stacking named drawing
' symbols, all placed at the same point dpP0, and then starts the back sketch. Which symbols are
' used depends on shared style state: the text fields of udtStyleText, the numeric codes of
' udtStyle, and the length values iLength and sLength. The single routine runs five Select blocks
' over the skirt style in a fixed order: body and hem, gore seams, closure, waist, then hem shape.
' After those it adds pleats, hemline treatment and pockets. The canvas is hidden and cleared
' first, and is shown, deselected and zoomed only once every front symbol is in place.
Partial Module modDrawings
    ''' <summary>
    ''' Takes no arguments and returns nothing. It works entirely through module-level state: it
    ''' writes SymbolName and ReturnVal, reads dpP0 and the udtStyle and udtStyleText records, and
    ''' draws on gsDrawFrontCAD. The style records therefore have to be filled in before this is
    ''' called. Every symbol goes through PlaceDrawingSymbolBP at dpP0, so the final picture is the
    ''' overlay of everything placed during one run.
    ''' </summary>
    Friend Sub GetSkirtDrawing()

        ' The same variables are passed here and then read by the rest of the routine. iLength
        ' selects the length-specific symbols: 2 picks the ...Knee names and 3 picks the ...Long
        ' names. sLength is joined onto "Zip" in the closure block further down. This call comes
        ' before the first Select, which is the earliest point where iLength is read.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' The canvas is hidden and cleared before anything is placed, so the new sketch starts
        ' empty and never mixes with a previous garment. It becomes visible again only at the end,
        ' after deselection and zoom.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' First block: the skirt body and hem lines, chosen by the style text. For most styles a
        ' length other than 2 or 3 adds nothing beyond the side seam. Puzzle, Flounced, Sarong and
        ' Scarf Hem are the exceptions, because their Case Else falls back to the knee symbol.
        Select Case udtStyleText.LStyle
            ' These four styles share the fitted side line plus a hem that depends on the sweep
            ' code (1 straight, 2 flared, 3 tapered). Gored receives its seam lines from the
            ' second block, and Wrap gets an extra call just after this Select.
            Case "Classic", "Wrap", "Stretch Yoke", "Gored"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        Select Case iLength
                            Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' This single-line If governs every statement after Then on its own
                            ' line, so a Fish Tail hem skips only StraightLong. The next line
                            ' still runs. Worked example: Classic, sweep 1, iLength 3 draws
                            ' FittedLowerSide, StraightLong, StraightKnee; with a Fish Tail hem it
                            ' draws FittedLowerSide, StraightKnee.
                            Case 3 : If Not udtStyleText.HemShape = "Fish Tail" Then SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'flared
                        Select Case iLength
                            ' Flared places FlaredKnee at both lengths. Knee length closes it off
                            ' with FlaredKneeHem, while long length extends it with FlaredLong
                            ' instead, so the knee hem line never appears on a long skirt.
                            Case 2 : SymbolName = "FlaredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'flared
                                SymbolName = "FlaredKneeHem" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'flared
                                SymbolName = "FlaredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'tapered
                        Select Case iLength
                            ' Tapered knee uses its own TaperedKnee symbol. Tapered long reuses
                            ' StraightKnee for the upper part and adds TaperedLong below it.
                            Case 2 : SymbolName = "TaperedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'tapered
                            Case 3
                                SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'tapered
                                SymbolName = "TaperedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' The wrap shape is drawn in a separate routine, after the body symbols and before
                ' the closure, waist and hem-shape blocks.
                If udtStyleText.LStyle = "Wrap" Then Call GetSkirtWrapShapeDrawing()

            ' Pegged ignores the sweep code and always uses the straight body lines. It also adds
            ' UnfittedGathers here, whatever the waist-fit setting, so this style shows gathers
            ' even without the elastic or ribbing branches below.
            Case "Pegged"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                    Case 3
                        SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "UnfittedGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Gathered"
                ' Only sweep codes 1 and 2 are handled for Gathered. Sweep 1 adds the fitted side
                ' line under a straight gathered hem. Sweep 2 places a flared gathered symbol with
                ' no separate side line.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2 : SymbolName = "StraightGatheredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "StraightGatheredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 : Select Case iLength
                            Case 2 : SymbolName = "FlaredGatheredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "FlaredGatheredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Side Panel draws the straight body and then the princess panel lines: the short
            ' segment always, the knee segment at lengths 2 and 3, and the long segment only at
            ' length 3.
            Case "Side Panel"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                    Case 3
                        SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "PrincessPanelShort" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'princess panel - short

                Select Case iLength
                    Case 2 : SymbolName = "PrincessPanelKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PrincessPanelKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Circle draws the fitted side line and one circle hem at knee or long length. Its
            ' side zipper is chosen per length in the closure block.
            Case "Circle"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "CircleSkirtKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'circle skirt
                    Case 3 : SymbolName = "CircleSkirtLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Yoked places only the fitted side line and a short straight hem here. Its
            ' length-dependent parts come from GetSkirtYokeDrawing(iLength) near the end of the
            ' routine.
            Case "Yoked"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraightShortHem" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight - short

            Case "Inset Hem"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' InsetPleats selects the inset treatment on top of the straight body: 1 adds
                ' pleat lines at the hem, and 2 adds princess seams built from short, knee and
                ' long segments like the other princess branches. Any other code leaves only the
                ' straight body.
                Select Case udtStyle.InsetPleats
                    Case 1 'pleats
                        Select Case iLength
                            Case 2 : SymbolName = "InsetPleatsKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'pleated hem
                            Case 3 : SymbolName = "InsetPleatsLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'princess
                        SymbolName = "PrincessShort" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2 : SymbolName = "PrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Handkerchief"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "HandkerchiefKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)  'handkerchief
                    Case 3 : SymbolName = "HandkerchiefLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Closure codes 1 and 6 add a zip extension down the handkerchief front, with a
                ' long segment added at length 3. Because Handkerchief also reaches the Case Else
                ' of the closure block, code 6 additionally places SideZipper there.
                If udtStyle.LClosure = 1 Or udtStyle.LClosure = 6 Then
                    SymbolName = "SkirtZipExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SkirtZipExtensionKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    If iLength = 3 Then SymbolName = "SkirtZipExtensionLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Puzzle"
                ' Puzzle has no fitted side line. Length 3 gives the long symbol and every other
                ' length gives the knee symbol, so length 1 still draws a full puzzle hem.
                Select Case iLength
                    Case 3 : SymbolName = "PuzzleSkirtFittedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else : SymbolName = "PuzzleSkirtFittedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Tiered"
                ' Tiered maps NumTiers 1, 2 and 3 to three, four and five tiers. Worked example:
                ' NumTiers 2 with iLength 3 draws FittedLowerSide then FourTieredLong. Any other
                ' tier count, or length 1, leaves only the side line.
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        Select Case udtStyle.NumTiers
                            Case 1 : SymbolName = "ThreeTieredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 : SymbolName = "FourTieredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "FiveTieredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.NumTiers
                            Case 1 : SymbolName = "ThreeTieredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 : SymbolName = "FourTieredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "FiveTieredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Asymmetrical"
                ' Asymmetrical, like Puzzle and Chevron, has no FittedLowerSide. Its single hem
                ' symbol is the whole front body.
                Select Case iLength
                    Case 2 : SymbolName = "AsymmetricalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 : SymbolName = "AsymmetricalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Eight Panel"
                ' Eight Panel uses panel-specific straight symbols. It is also excluded from the
                ' side zipper in the closure block.
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "PanelStraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 : SymbolName = "PanelStraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Flounced"

                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Flounced crosses five flounce types with the same tier mapping as Tiered (1 is
                ' three tiers, 2 is four, 3 is five), and any length other than 3 selects the knee
                ' symbol. Worked example: "Pleated" with NumTiers 3 and iLength 2 draws
                ' FittedLowerSide then FiveTierPleatedKnee. An unrecognised flounce text or tier
                ' count leaves only the side line.
                Select Case udtStyleText.SkirtFlounce
                    Case "Circular"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3 : SymbolName = "ThreeTierFlounceLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ThreeTierFlounceKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3 : SymbolName = "FourTierFlounceLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FourTierFlounceKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3 : SymbolName = "FiveTierFlounceLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FiveTierFlounceKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select
                    Case "Gathered"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3 : SymbolName = "ThreeTierGatheredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ThreeTierGatheredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3 : SymbolName = "FourTierGatheredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FourTierGatheredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3 : SymbolName = "FiveTierGatheredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FiveTierGatheredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Pleated"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3 : SymbolName = "ThreeTierPleatedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ThreeTierPleatedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3 : SymbolName = "FourTierPleatedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FourTierPleatedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3 : SymbolName = "FiveTierPleatedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FiveTierPleatedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case "Handkerchief"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3 : SymbolName = "ThreeTierHandkerchiefLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ThreeTierHandkerchiefKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3 : SymbolName = "FourTierHandkerchiefLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FourTierHandkerchiefKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3 : SymbolName = "FiveTierHandkerchiefLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FiveTierHandkerchiefKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select
                    Case "Petal"
                        Select Case udtStyle.NumTiers
                            Case 1
                                Select Case iLength
                                    Case 3 : SymbolName = "ThreeTierPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ThreeTierPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3 : SymbolName = "FourTierPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FourTierPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3 : SymbolName = "FiveTierPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "FiveTierPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select

            Case "Sarong"
                ' Sarong draws one symbol, long at length 3 and knee otherwise. It is skipped by
                ' both the closure and waist blocks, so nothing else is added for it before the
                ' hem-treatment and pocket steps.
                Select Case iLength
                    Case 3 : SymbolName = "SarongLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else : SymbolName = "SarongKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Slash Waist"
                ' Slash Waist draws only its own hem symbol, with no side line, and nothing at
                ' length 1.
                Select Case iLength
                    Case 2 : SymbolName = "SlashWaistKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 : SymbolName = "SlashWaistLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Ruched"
                ' Ruched draws the straight body and then the ruching lines in short, knee and
                ' long segments, mirroring the princess-panel pattern. With a high waist it also
                ' gets both gored and side-panel waist symbols in the waist block.
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                    Case 3
                        SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "RuchedShort" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'ruched back
                Select Case iLength
                    Case 2 : SymbolName = "RuchedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "RuchedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Shirred"
                ' Shirred follows the same layout as Ruched, with shirring symbols in place of
                ' ruching.
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2 : SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                SymbolName = "ShirredBackShort" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'shirred back
                Select Case iLength
                    Case 2 : SymbolName = "ShirredBackKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirredBackKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Contoured"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Contoured and Cabana draw the straight body plus their own overlay. At length 3
                ' they apply the same Fish Tail rule as the straight sweep, where only
                ' StraightLong is dropped. Both also get the hem-shape drawing at the end.
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                        SymbolName = "ContouredKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If Not udtStyleText.HemShape = "Fish Tail" Then SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ContouredLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'contoured
                End Select

            Case "Cabana"
                SymbolName = "FittedLowerSide" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 2
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'straight
                        SymbolName = "CabanaKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        If Not udtStyleText.HemShape = "Fish Tail" Then SymbolName = "StraightLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CabanaLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'cabana
                End Select

            Case "Chevron"
                ' Chevron selects by length first and then by tier count, using the same 1/2/3 to
                ' three/four/five mapping as Tiered. Its closure is handled in a dedicated branch
                ' of the closure block.
                Select Case iLength
                    Case 2
                        Select Case udtStyle.NumTiers
                            Case 1 : SymbolName = "Chevron3FittedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'chevron
                            Case 2 : SymbolName = "Chevron4FittedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "Chevron5FittedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.NumTiers
                            Case 1 : SymbolName = "Chevron3FittedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0) 'chevron
                            Case 2 : SymbolName = "Chevron4FittedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "Chevron5FittedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Scarf Hem"
                ' Scarf Hem has no side line. Any length other than 3 draws the knee symbol.
                Select Case iLength
                    Case 3 : SymbolName = "ScarfHemLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else : SymbolName = "ScarfHemKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        ' Second block: gore seams for Gored only, layered on top of the body drawn in the first
        ' block. Sweep codes 1 and 3 share the straight princess lines, and code 2 uses flared
        ' versions.
        Select Case udtStyleText.LStyle
            Case "Gored"
                Select Case udtStyle.HemlineSweep
                    Case 1, 3 'straight skirt
                        SymbolName = "PrincessShort" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2 : SymbolName = "PrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "PrincessLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Two gores add a second set of panel seam lines beside the princess
                        ' seams. Any other gore count keeps only the princess lines.
                        Select Case udtStyle.NumGores
                            Case 2
                                SymbolName = "PrincessPanelShort" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2 : SymbolName = "PrincessPanelKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessPanelKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessPanelLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    Case 2 'flared
                        ' In the flared branch, length 1 draws PrincessShort. Lengths 2 and 3 use
                        ' the flared knee and long seams without the short segment.
                        Select Case iLength
                            Case 1 : SymbolName = "PrincessShort" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 : SymbolName = "FlaredPrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredPrincessKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredPrincessLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' With two gores the flared panel knee line is placed at every length. The
                        ' long segment is added only when iLength is 3.
                        Select Case udtStyle.NumGores
                            Case 2
                                SymbolName = "FlaredPrincessPanelKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 3 : SymbolName = "FlaredPrincessPanelLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select

        End Select

        ' Third block: closure symbols, chosen mainly by udtStyle.LClosure. Sarong is skipped
        ' entirely and Chevron uses its own mapping. The code comments here mark 6 as the side
        ' zipper.
        Select Case udtStyleText.LStyle
            Case "Sarong"
            Case "Chevron"
                ' For Chevron, code 2 draws a back zip at knee or long length, code 6 draws
                ' SideZipper, and every other code draws nothing.
                Select Case udtStyle.LClosure
                    Case 2
                        Select Case iLength
                            Case 2 : SymbolName = "ChevronBackZipKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 : SymbolName = "ChevronBackZipLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                Select Case udtStyle.LClosure
                    ' Closure 3 places the extension and a waist button that depends on the waist
                    ' code: 2, 10 or 11 give ZipperButton and 5 gives HighWaistButton. It then
                    ' extends the closure line down the skirt in knee and long segments.
                    Case 3 : SymbolName = "SngExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LWaist
                            Case 2, 10, 11 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 : SymbolName = "HighWaistButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2 : SymbolName = "SngSheathExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SngSheathExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SngLongExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 4
                        ' Closure 4 draws the wrap overlap. The plain WrapExtension is placed only
                        ' for the Straight and Rounded shapes, and waist codes 2, 10 and 11 add a
                        ' waistband button. The hem-edge symbol after that depends on the wrap
                        ' shape text, with length 3 selecting the long variant.
                        If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                            SymbolName = "WrapExtension" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        Select Case udtStyle.LWaist
                            Case 2, 10, 11 : SymbolName = "WrapButtonWaistband" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight"
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapExtensionKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WrapExtensionLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "WrapExtensionKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Diagonal"
                                Select Case iLength
                                    Case 3 : SymbolName = "SkirtDiagonalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "SkirtDiagonalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Rounded"
                                Select Case iLength
                                    Case 3 : SymbolName = "RoundedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "RoundedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Curved"
                                Select Case iLength
                                    Case 3 : SymbolName = "CurvedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "CurvedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Petal"
                                ' The Petal wrap shape switches on the text form of the hemline
                                ' sweep ("Straight", "Flared", "Tapered"), not the numeric
                                ' udtStyle.HemlineSweep used elsewhere. Yoked skirts get their own
                                ' yoke-petal symbols.
                                Select Case udtStyleText.LStyle
                                    Case "Yoked"
                                        Select Case udtStyleText.HemlineSweep
                                            Case "Straight"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "StraightYokePetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "StraightYokePetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Flared"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "FlaredYokePetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "FlaredYokePetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Tapered"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "TaperedYokePetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "TaperedYokePetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                    Case Else
                                        Select Case udtStyleText.HemlineSweep
                                            Case "Straight"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "StraightPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "StraightPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Flared"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "FlaredPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "FlaredPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            Case "Tapered"
                                                Select Case iLength
                                                    Case 3 : SymbolName = "TaperedPetalLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case Else : SymbolName = "TaperedPetalKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                End Select
                            Case "Scalloped"
                                Select Case iLength
                                    Case 3 : SymbolName = "ScallopedLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else : SymbolName = "ScallopedKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select
                    Case 2
                        ' The zip symbol name is built by concatenation, so sLength has to produce
                        ' a suffix that matches an existing "Zip..." symbol. Waist code 5 swaps
                        ' the button for a high-waist zipper top, and the zip extension lines
                        ' follow the same knee/long segmenting as other closures.
                        SymbolName = "Zip" & sLength : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LWaist
                            Case 2, 10, 11 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 : SymbolName = "HighWaistNoDartsZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2 : SymbolName = "SkirtZipExtensionKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SkirtZipExtensionKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtensionLong" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 'side zipper
                        ' The side zipper symbol varies by style. Gathered picks by sweep code 1
                        ' or 2, Circle picks by length, Eight Panel draws none, and every other
                        ' style, Handkerchief included, gets the generic SideZipper.
                        Select Case udtStyleText.LStyle
                            Case "Gathered"
                                Select Case udtStyle.HemlineSweep
                                    Case 1 : SymbolName = "GatheredSideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 : SymbolName = "FlaredGatheredSideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Circle"
                                Select Case iLength
                                    Case 2 : SymbolName = "CircleSideZipperKnee" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 : SymbolName = "CircleSideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Eight Panel"
                            Case Else : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Fourth block: the waist finish. Sarong gets nothing, and Stretch Yoke gets its own yoke
        ' in place of any waist code. For other styles the waist symbol comes from
        ' udtStyle.LWaist, and some waist codes add a closure-dependent button or side zipper.
        Select Case udtStyleText.LStyle
            Case "Sarong"
            Case "Stretch Yoke" : SymbolName = "StretchYoke" : PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                Select Case udtStyle.LWaist
                    ' Waistband and drawstring waists add ZipperButton for closure 2. With LWaist
                    ' 2 and closure 2, ZipperButton is also placed in the closure block, so that
                    ' symbol is placed twice at the same point.
                    Case 2 : SymbolName = "Waistband" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 2 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 7 : SymbolName = "FacingWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 : SymbolName = "DrawstringWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' WaistFit 2 and 3 add semi-fitted or unfitted gather lines under
                        ' drawstring, elastic and ribbing waists. Gathered skirts are excluded
                        ' from all of these, and any other WaistFit code adds no gathers.
                        Select Case udtStyle.WaistFit
                            Case 2
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "SemiFittedDrawstringGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                            Case 3
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "UnfittedDrawstringGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                        End Select
                        Select Case udtStyle.LClosure
                            Case 2 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 1 : SymbolName = "ElasticWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "SemiFittedGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                            Case 3
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "UnfittedGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                        End Select
                        Select Case udtStyle.LClosure
                            Case 2 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 : SymbolName = "RibbingWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.WaistFit
                            Case 2
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "SemiFittedGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                            Case 3
                                If Not udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "UnfittedGathers" : PlaceDrawingSymbolBP(SymbolName, dpP0) : End If
                        End Select
                        Select Case udtStyle.LClosure
                            Case 2 : SymbolName = "ZipperButton" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The high waist without darts adds seam extensions depending on style. Gored
                    ' gets the gored waist lines plus side-panel lines only when NumGores is 2.
                    ' Ruched always gets both, and Side Panel gets the side-panel lines alone.
                    Case 5 : SymbolName = "HighWaistNoDarts" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Gored" : SymbolName = "HighWaistGored" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.NumGores = 2 Then SymbolName = "HighWaistSidePanel" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Ruched" : SymbolName = "HighWaistGored" : PlaceDrawingSymbolBP(SymbolName, dpP0) : SymbolName = "HighWaistSidePanel" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case "Side Panel" : SymbolName = "HighWaistSidePanel" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Waist code 4 always draws FacingWaist. Closure 2 pairs it with the fly-front
                    ' yoked waist, and any other closure uses the plain yoked waist. Closure 6
                    ' then adds SideZipper in a separate Select.
                    Case 4 : Select Case udtStyle.LClosure
                            Case 2 : SymbolName = "FacingWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "YokedWaistFlyFront" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else : SymbolName = "FacingWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "YokedWaist" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.LClosure
                            Case 6 : SymbolName = "SideZipper" : PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        Select Case udtStyleText.LStyle
            ' Fifth block: hem shapes are drawn only for these body styles. Styles that draw their
            ' own finished hem symbols above, such as Circle, Tiered or Flounced, are not listed
            ' here.
            Case "Classic", "Gored", "Inset Hem", "Pegged", "Side Panel", "Wrap", "Stretch Yoke", "Ruched", "Shirred", "Contoured", "Cabana" : GetHemShapeDrawing()
            ' Yoked builds its lower part from iLength here. It gets the hem shape only when LYoke
            ' is 1 or 3, so other yoke codes finish without it.
            Case "Yoked" : GetSkirtYokeDrawing(iLength) : Select Case udtStyle.LYoke : Case 1, 3 : GetHemShapeDrawing() : End Select
        End Select

        ' Any one of the three pleat flags is enough to make a single call that draws the front
        ' pleats. The routine it calls decides which of the pleats to show.
        If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then GetFrontBoxPleatDrawing()

        ' A hemline treatment code of zero, or a negative code, means no treatment and the call is
        ' skipped.
        If udtStyle.HemlineTreatment > 0 Then
            GetHemlineTreatment()
        End If

        ' Pockets are drawn for every skirt style, Sarong included, after all body, closure and
        ' waist symbols have been placed.
        GetPantsPocketDrawing()

        ' Selection is cleared before the canvas is shown again. The call's result is stored in
        ' the shared ReturnVal and is not checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        ' The back sketch starts only after the front canvas is complete, visible and zoomed to
        ' fit, so the front's final state is settled before any back symbols are placed.
        GetSkirtBackDrawing()

    End Sub

End Module
