' Places the hem-shape drawing symbols for the current style. GetHemShapeDrawing first calls
' modDrawingsBack.GetDrawingLength with iLength, sLength, sPantLeg, sClosure and sBClosure. It
' then reads iLength together with udtStyle fields (HemShape, FDarts, CFBoxPleat, CbBoxPleat,
' UClosure, HemlineSweep) to pick symbol names. Each name is written into SymbolName and passed
' with dpP0 to PlaceDrawingSymbolBP, so every symbol here is placed at that one point, and a hem
' is built by placing several symbols in layers. Most choices take the variant ending in Long for
' iLength 3, Knee for 2, and a Short or unsuffixed variant for other values.
#Region "Compiler Options"

Option Strict On
Option Explicit On

#End Region

Partial Module modDrawings

    '**************************************** Fields ********************************************
#Region "Fields"

    '************************************** Drawing Variables ***********************************
#Region "Drawing Variables"

#End Region
    '********************************** Closure Drawing Variables *******************************
#Region "Closure Drawing Variables"

    '************************************ Drawing Length ****************************************
#Region "Body Length"

#End Region
#End Region
#End Region

    ''' <summary>
    ''' Returns nothing; its result is the set of symbols placed. It reads udtStyle as it stands
    ''' when called, and it reads iLength only after the GetDrawingLength call, so every choice
    ''' depends on the state that call leaves behind.
    ''' </summary>
    Friend Sub GetHemShapeDrawing()

        'Purpose: To placement of hem shape drawings.

        modDrawingsBack.GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' The outer choice is on HemShape. Shapes without a case of their own fall to the Case
        ' Else at the end, which draws by HemlineSweep instead.
        Select Case udtStyle.HemShape

            'Shirttail hems
            Case modEnumerations.HemShape.ShirttailHem

                ' A shirttail hem places a front and a back symbol as a matching pair at dpP0. For
                ' example, iLength 2 places ShirtTailFrontKnee and then ShirtTailBackKnee.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirtTailFrontLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtTailFrontKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Any value other than 3 or 2, including 0 or 1, takes the short pair.
                    Case Else
                        SymbolName = "ShirtTailFrontShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'V-hems
            Case modEnumerations.HemShape.VHem, modEnumerations.HemShape.High2VFront

                'Front hem
                Select Case iLength
                    ' VHem and High2VFront share this whole branch, which can stack up to four
                    ' symbols: this front hem for the length, then a princess extension, a pleat
                    ' extension and a closure extension.
                    Case 3
                        SymbolName = "VFrontHemLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "VFrontHemKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The short front symbol is VFrontHem with no suffix, unlike the shirttail
                    ' names.
                    Case Else
                        SymbolName = "VFrontHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'Princess dart hem extension
                Select Case udtStyle.FDarts
                    ' Five dart options qualify here, including the two split princess variants,
                    ' while the V-side and side-V branches accept only three. The extension is
                    ' always the short symbol, whatever iLength is.
                    Case modEnumerations.DartPoint.WaistPrincess, _
                    modEnumerations.DartPoint.BustPrincess, _
                    modEnumerations.DartPoint.WSplitPrincess, _
                    modEnumerations.DartPoint.ArmholePrincess, _
                    modEnumerations.DartPoint.BSplitPrincess
                        SymbolName = "VFrontPrincessExtShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Any other dart option adds no extension layer.
                    Case Else
                        'do nothing
                End Select

                'Front Center V Pants Hem Pleat
                If udtStyle.CFBoxPleat = True Then
                    ' This pleat layer is gated by CFBoxPleat, whereas the high-low branch tests
                    ' CbBoxPleat. The length split is the same as for the front hem, so a pleat
                    ' with iLength 3 places VHemPleatExtLong over VFrontHemLong.
                    Select Case iLength
                        Case 3
                            SymbolName = "VHemPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "VHemPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "VHemPleatExt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The closure extension does not depend on the dart and pleat layers above, so a
                ' style can receive all of them together. Only these five closures have a V-hem
                ' extension.
                Select Case udtStyle.UClosure

                    'V- hem with single zip extension      
                    Case modEnumerations.Closure.SingleZip
                        ' Each closure repeats the same length split under its own name prefix.
                        ' For example, SingleZip with iLength 3 gives SngVFrontHemExtLong, and
                        ' with iLength 0 gives SngVFrontHemExtShort.
                        Select Case iLength
                            Case 3
                                SymbolName = "SngVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SngVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'V-hem with double zip extension
                    Case modEnumerations.Closure.DoubleZip
                        Select Case iLength
                            Case 3
                                SymbolName = "DblVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'V- hem with zip extension      
                    Case modEnumerations.Closure.InvZip
                        ' InvZip uses the Zip prefix, not an Inv one.
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ZipVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'V-hem with hidden placket extension
                    Case modEnumerations.Closure.HiddenButton
                        ' HiddenButton uses the Hid prefix and BoxPlacket below uses Bp; the same
                        ' prefixes recur in the V-side and side-V extensions.
                        Select Case iLength
                            Case 3
                                SymbolName = "HidVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HidVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HidVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'V-hem with box placket extension
                    Case modEnumerations.Closure.BoxPlacket
                        Select Case iLength
                            Case 3
                                SymbolName = "BpVFrontHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpVFrontHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpVFrontHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Other closures leave the V-hem without a closure extension.
                    Case Else
                End Select

                'V-Side hems
            Case modEnumerations.HemShape.VSideHem

                ' For V-side hems, the dart style chooses between two complete base symbol
                ' families rather than adding a layer, so exactly one base symbol is placed.
                Select Case udtStyle.FDarts
                    Case modEnumerations.DartPoint.WaistPrincess, _
                    modEnumerations.DartPoint.BustPrincess, _
                    modEnumerations.DartPoint.ArmholePrincess
                        Select Case iLength
                            Case 3
                                SymbolName = "VSideHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "VSideHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "VSideHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The split princess variants that the V-hem branch accepts fall here and get
                    ' the plain V-side symbols.
                    Case Else
                        Select Case iLength
                            Case 3
                                SymbolName = "VSideHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "VSideHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "VSideHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                'Hem Extension
                Select Case udtStyle.UClosure

                    'V-Side hem with double extension
                    Case modEnumerations.Closure.DoubleZip
                        ' Only DoubleZip and BoxPlacket add a V-side extension on top of the base.
                        ' For example, BoxPlacket with iLength 2 places BpVSideHemExtKnee after
                        ' VSideHemKnee or VSideHemPrincessKnee.
                        Select Case iLength
                            Case 3
                                SymbolName = "DblVSideHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblVSideHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblVSideHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'V-Side hem with box placket extension
                    Case modEnumerations.Closure.BoxPlacket
                        Select Case iLength
                            Case 3
                                SymbolName = "BpVSideHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpVSideHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpVSideHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' SingleZip, InvZip and HiddenButton, which do get an extension on V-hems, get
                    ' none here.
                    Case Else
                        'do nothing
                End Select

                'Side V-hems
            Case modEnumerations.HemShape.SideVHem

                ' Side V-hems mirror the V-side branch with their own names: one base symbol
                ' chosen by dart style and length, then an optional closure extension.
                Select Case udtStyle.FDarts
                    Case modEnumerations.DartPoint.WaistPrincess, _
                    modEnumerations.DartPoint.BustPrincess, _
                    modEnumerations.DartPoint.ArmholePrincess
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Dart options outside the three princess cases, including the split ones,
                    ' take the plain SideVHem family.
                    Case Else
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                'Hem Extension
                Select Case udtStyle.UClosure

                    'Side V-hem with double extension
                    Case modEnumerations.Closure.DoubleZip
                        ' As with V-side hems, only these two closures add an extension. For
                        ' example, DoubleZip with iLength 5 takes Case Else and places
                        ' DblSideVHemExtShort.
                        Select Case iLength
                            Case 3
                                SymbolName = "DblSideVHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblSideVHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblSideVHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        'Side V-hem with box placket extension -------------------------------------
                    Case modEnumerations.Closure.BoxPlacket
                        Select Case iLength
                            Case 3
                                SymbolName = "BpSideVHemExtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BpSideVHemExtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpSideVHemExtShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Other closures place no side V-hem extension.
                    Case Else
                        'do nothing
                End Select

                'High-low hem   
            Case modEnumerations.HemShape.HighLow

                ' The pleat extension is placed before the front and back high-low symbols, so it
                ' is the first of up to three layers at dpP0.
                If udtStyle.CbBoxPleat = True Then
                    Select Case iLength

                        Case 3
                            SymbolName = "HighLowPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighLowPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' The short pleat symbol has no suffix, while the front and back
                            ' high-low symbols below use Short.
                            SymbolName = "HighLowPleatExt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If

                ' Front and back are chosen in two separate selections from the same iLength, so
                ' they always match in length. For example, iLength 2 gives HighLowKnee and then
                ' HighLowBackKnee.
                Select Case iLength

                    Case 3
                        SymbolName = "HighLowLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The back symbol is placed after the front, even when the pleat layer was
                ' skipped.
                Select Case iLength

                    Case 3
                        SymbolName = "HighLowBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'Shirred hem
            Case modEnumerations.HemShape.ShirredHem

                ' Shirred hems stack every section up to the chosen length. iLength 3 places nine
                ' symbols: shirred fronts and backs at short, knee and long, straight knee and
                ' long pieces, and StraightLongHem. iLength 2 places six, ending with
                ' StraightKneeHem, and 1 places three, ending with StraightShortHem.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Compared with 3, this drops every long piece and ends with StraightKneeHem
                    ' instead of StraightLongHem, while StraightKnee is still placed.
                    Case 2

                        SymbolName = "ShirredShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Only the short shirred front and back are placed here, with no straight
                    ' section piece, only the short straight hem. There is no Case Else in this
                    ' selection, so any other iLength, such as 0 or 4, places no shirred symbols
                    ' at all.
                    Case 1

                        SymbolName = "ShirredShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirredBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Any HemShape not matched above is drawn from the hemline sweep rather than the
            ' shape.
            Case Else

                Select Case udtStyle.HemlineSweep
                    ' Each sweep places a single hem symbol chosen by length. For example, Flared
                    ' with iLength 1 places FlaredShortHem.
                    Case modEnumerations.Hemline.Straight
                        ' Straight hem names match the final hem symbol that the shirred branch
                        ' places for lengths 3 and 2.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case modEnumerations.Hemline.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Tapered follows the same three-way length split as Straight and Flared.
                    Case modEnumerations.Hemline.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Sweeps other than these three place no hem symbol, so the drawing is left
                    ' without a hem layer from this method.
                    Case Else
                        'do nothing
                End Select
        End Select
    End Sub

End Module
