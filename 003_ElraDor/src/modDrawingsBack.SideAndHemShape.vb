Partial Module modDrawingsBack

''' <summary>
''' Places the back side-seam outline. It draws one upper-side piece, chosen by waist fit and sleeve
''' style. Unless a train style is set, it then draws a lower-side piece and any knee or long
''' pieces, chosen by hem sweep and iLength. iLength 3 adds long pieces, 2 adds knee pieces, and any
''' other value adds only the short outline.
''' </summary>
Friend Sub GetSideShapeBackDrawing()

    ' Both subs read iLength, so it is fetched again here rather than relying on a value left in
    ' the shared field by an earlier call.
    Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

    ' With a train style only the upper side is drawn, and no lower-side or length piece is
    ' placed. A WaistFit outside 1 to 3 places nothing at all on this path.
    If udtStyle.TrainStyle > 0 Then
        ' With a train style the sleeve is checked before the waist fit, the reverse of the
        ' non-train path below. Kimono and DKimono share every kimono symbol, so the two sleeve
        ' styles draw identically here. Any other sleeve value takes the plain upper side.
        Select Case udtStyle.SleeveStyle
            Case modEnums.eSleeveStyle.Kimono, modEnums.eSleeveStyle.DKimono    ' Kimono Sleeves
                ' Each WaistFit value maps to one upper-side symbol, placed once. For example, a
                ' train with a DKimono sleeve and WaistFit 2 places only KimonoSemiFittedUpperSide
                ' and then leaves the sub.
                Select Case udtStyle.WaistFit
                    Case 1
                        ' Every placement in this sub takes the same two steps: the shared
                        ' SymbolName field is set, then passed to PlaceBackDrawingSymbolBP with
                        ' the same dpP0 point. SymbolName is overwritten before each call, so
                        ' after the sub it holds only the last symbol placed.
                        SymbolName = "KimonoFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KimonoSemiFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KimonoUnFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                ' This is the same three-way WaistFit choice as the kimono branch, but with the
                ' plain upper-side symbols. For example, WaistFit 3 here gives UnfittedUpperSide.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    Else
        ' Without a train, WaistFit picks the branch first, and sleeve, style and sweep are read
        ' inside it. With a sweep of 1 to 3 and no Wrap Dress, a short garment gets one upper and
        ' one lower side. Knee length adds one more piece and long length adds two.
        Select Case udtStyle.WaistFit
            Case 1      ' FITTED
                ' In the fitted branch the sleeve only swaps the upper side. Every lower-side and
                ' length piece below is the same for kimono and other sleeves.
                Select Case udtStyle.SleeveStyle
                    Case modEnums.eSleeveStyle.Kimono, modEnums.eSleeveStyle.DKimono    ' Kimono Sleeves
                        SymbolName = "KimonoFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' A HemlineSweep outside 1 to 3 matches no case here, so a fitted garment then
                ' gets only its upper side.
                Select Case udtStyle.HemlineSweep
                    Case 1      ' STRAIGHT
                        ' In the straight sweep, FittedLowerSide is placed at every length, before
                        ' any knee or long piece.
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Length pieces stack: iLength 3 places both StraightKnee and
                        ' StraightLong, and iLength 2 places only StraightKnee. Any other length
                        ' adds nothing beyond the lower side.
                        Select Case iLength
                            ' For example, iLength 3 with a plain sleeve places FittedUpperSide,
                            ' FittedLowerSide, StraightKnee and StraightLong, in that order.
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2      ' FLARED
                        ' At short lengths the flared sweep swaps FittedLowerSide for its own
                        ' FlaredLowerSide and adds no knee or long piece.
                        Select Case iLength
                            ' At long length the long piece is placed before the knee piece, the
                            ' opposite of the straight branch. FittedLowerSide is still used
                            ' rather than FlaredLowerSide. For example, a kimono sleeve at iLength
                            ' 3 places KimonoFittedUpperSide, FittedLowerSide, FlaredLong and
                            ' FlaredKnee.
                            Case 3
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Case Else covers iLength 1 and every value other than 2 and 3, so an
                            ' unexpected length still draws the flared short outline.
                            Case Else
                                SymbolName = "FlaredLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3      ' TAPERED
                        ' A long tapered garment takes StraightKnee, not TaperedKnee, before the
                        ' tapered long piece; TaperedKnee appears only at knee length.
                        Select Case iLength
                            ' For example, fitted with a tapered sweep, iLength 3 and a plain
                            ' sleeve places FittedUpperSide, FittedLowerSide, StraightKnee and
                            ' TaperedLong, four pieces in all.
                            Case 3
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' A short tapered garment uses TaperedLowerSide in place of
                            ' FittedLowerSide, so only two pieces are drawn.
                            Case Else
                                SymbolName = "TaperedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Semi-fitted follows the fitted layout, with the semi-fitted upper and lower sides
            ' taking the place of the fitted ones, apart from the Wrap Dress exception.
            Case 2      ' SEMI FITTED
                ' The kimono branch does not read UStyle, so the Wrap Dress swap below applies
                ' only to non-kimono sleeves.
                Select Case udtStyle.SleeveStyle
                    Case modEnums.eSleeveStyle.Kimono, modEnums.eSleeveStyle.DKimono    ' Kimono Sleeves
                        SymbolName = "KimonoSemiFittedUpperSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' A Wrap Dress draws fitted upper and lower outlines in place of the
                        ' semi-fitted upper side.
                        If udtStyleText.UStyle = "Wrap Dress" Then
                            SymbolName = "FittedUpperSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Every other style with a plain sleeve gets SemiFittedUpperSide, and
                            ' its lower side comes from the sweep branch below.
                            SymbolName = "SemiFittedUpperSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' As in the fitted branch, a sweep outside 1 to 3 adds nothing more. A non-kimono
                ' Wrap Dress still keeps the FittedLowerSide placed above.
                Select Case udtStyle.HemlineSweep
                    Case 1      ' STRAIGHT
                        ' A Wrap Dress already received FittedLowerSide above, so the semi-fitted
                        ' lower side is left out here to avoid two lower outlines. Only the
                        ' straight sweep checks this; the flared and tapered branches below still
                        ' add their own lower side for a Wrap Dress.
                        If udtStyleText.UStyle <> "Wrap Dress" Then
                            SymbolName = "SemiFittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' The length pieces are placed whether or not the lower side was skipped
                        ' above. For example, a Wrap Dress with a straight sweep and iLength 2
                        ' places FittedUpperSide, FittedLowerSide and StraightKnee.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The flared semi-fitted sweep keeps the fitted branch's order of long before
                    ' knee, with SemiFittedLowerSide at knee and long lengths.
                    Case 2      ' FLARED
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' A short semi-fitted flared garment uses its own
                            ' SemiFittedFlaredLowerSide, not the FlaredLowerSide used in the
                            ' fitted branch.
                            Case Else
                                SymbolName = "SemiFittedFlaredLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Knee and long lengths use SemiFittedLowerSide, but the short outline is
                    ' TaperedLowerSide, the same symbol the fitted branch uses. So, outside the
                    ' Wrap Dress case, short tapered fitted and semi-fitted garments differ only
                    ' in their upper side.
                    Case 3      ' TAPERED
                        Select Case iLength
                            ' For example, a kimono sleeve with a tapered sweep at iLength 3
                            ' places KimonoSemiFittedUpperSide, SemiFittedLowerSide, StraightKnee
                            ' and TaperedLong.
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Unlike fitted and semi-fitted, the upper side here is picked inside each sweep
            ' branch. So a HemlineSweep outside 1 to 3 draws no side outline at all for an
            ' unfitted waist.
            Case 3
                Select Case udtStyle.HemlineSweep
                    Case 1      ' STRAIGHT
                        ' In the straight sweep the upper and lower sides are placed as a pair,
                        ' one pair per sleeve and style choice. Kimono sleeves keep the plain
                        ' UnfittedLowerSide and change only the upper side.
                        Select Case udtStyle.SleeveStyle
                            Case modEnums.eSleeveStyle.Kimono, modEnums.eSleeveStyle.DKimono    ' Kimono Sleeves
                                SymbolName = "KimonoUnfittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' A Wrap Dress uses the fitted outlines even under an unfitted
                                ' waist.
                                If udtStyleText.UStyle = "Wrap Dress" Then
                                    SymbolName = "FittedUpperSide"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FittedLowerSide"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    ' Every other style with a plain sleeve takes the unfitted
                                    ' pair.
                                    SymbolName = "UnfittedUpperSide"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "UnfittedLowerSide"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                        ' These pieces follow the side pair whatever sleeve or style was chosen.
                        ' For example, a kimono garment at iLength 3 ends with
                        ' KimonoUnfittedUpperSide, UnfittedLowerSide, StraightKnee and
                        ' StraightLong.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' This branch never reads SleeveStyle, so kimono sleeves get the plain
                    ' unfitted upper side here.
                    Case 2      ' FLARED
                        ' Here the length pieces come first and the upper and lower sides last,
                        ' the opposite of the other branches in this sub. For example, iLength 2
                        ' places FlaredKnee, then UnfittedUpperSide, then UnfittedLowerSide.
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Short unfitted flared garments use dedicated flared upper and lower
                            ' sides instead of the plain unfitted ones.
                            Case Else
                                SymbolName = "UnfittedFlaredUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedFlaredLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Unlike the straight branch, the sleeve here picks only the upper side, and
                    ' the lower side is chosen afterwards by length.
                    Case 3      ' TAPERED
                        Select Case udtStyle.SleeveStyle
                            Case modEnums.eSleeveStyle.Kimono, modEnums.eSleeveStyle.DKimono    ' Kimono Sleeves
                                SymbolName = "KimonoUnfittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' At knee and long lengths, UnfittedLowerSide is followed by the same
                        ' pieces the fitted tapered branch uses, and the short length uses
                        ' UnfittedTaperedLowerSide. For example, a kimono sleeve at iLength 3
                        ' places KimonoUnfittedUpperSide, UnfittedLowerSide, StraightKnee and
                        ' TaperedLong.
                        Select Case iLength
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "UnfittedTaperedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End If

End Sub

''' <summary>
''' Places the back hem outline for the chosen hem shape and garment length, then any closure and
''' box-pleat extensions that shape supports. iLength 3 selects the long variant, 2 the knee one,
''' and any other value the short one, except for shirred hems.
''' </summary>
Friend Sub GetHemShapeBackDrawing()

    ' The length is fetched again for the same reason as in the side sub. Of the values this call
    ' fills, this sub branches only on iLength.
    Call GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

    ' HemShape 2, 5, 6, 7, 8 and 9 have their own outlines, and any other value falls to the plain
    ' sweep-based hem in Case Else. This sub never reads TrainStyle, so a hem is placed even when
    ' the side sub drew only an upper side.
    Select Case udtStyle.HemShape
        ' A shirt-tail hem is built from up to three layers placed in order: the base outline, one
        ' closure extension, then the box-pleat extension. Each layer uses the variant that
        ' matches iLength.
        Case 2      ' SHIRT TAIL HEM
            Select Case iLength
                Case 3
                    SymbolName = "ShirtTailBackLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "ShirtTailBackKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "ShirtTailBackShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' BClosure 1 and 2 share the zip extension. Any value other than 1 to 4 adds no
            ' closure extension.
            Select Case udtStyle.BClosure
                Case 1, 2
                    ' For example, BClosure 2 at iLength 2 gives ZipShirtTailExtKnee, the same
                    ' piece as BClosure 1.
                    Select Case iLength
                        Case 3
                            SymbolName = "ZipShirtTailExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ZipShirtTailExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ZipShirtTailExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' BClosure 3 uses the Sng set. For example, with CbBoxPleat also set, a short
                ' shirt tail places ShirtTailBackShort, SngShirtTailExtShort and
                ' ShirtTailPleatExtShort.
                Case 3
                    Select Case iLength
                        Case 3
                            SymbolName = "SngShirtTailExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SngShirtTailExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SngShirtTailExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case iLength
                        Case 3
                            SymbolName = "BOverlapShirtTailExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BOverlapShirtTailExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BOverlapShirtTailExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select

            ' The box pleat extension does not depend on closure and is placed in addition to any
            ' closure extension.
            If udtStyle.CbBoxPleat = True Then
                Select Case iLength
                    Case 3
                        SymbolName = "ShirtTailPleatExtLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtTailPleatExtKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShirtTailPleatExtShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

        ' HemShape 7 and 9 share every symbol in this branch, so the two shapes draw identically
        ' on the back.
        Case 7, 9       ' V-FRONT and STAND COLLAR W/OPENING HEMS
            Select Case iLength
                Case 3
                    SymbolName = "VFrontHemLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "VFrontHemKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "VFrontHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' BDarts 1 to 4 add the short princess extension at every length; no knee or long
            ' variant is used here.
            Select Case udtStyle.BDarts
                ' For example, HemShape 9 with BDarts 2, BClosure 4, CbBoxPleat set and iLength 3
                ' places VFrontHemLong, VFrontPrincessExtShort, BOverlapVFrontHemExtLong and
                ' VHemPleatExtLong.
                Case 1, 2, 3, 4
                    SymbolName = "VFrontPrincessExtShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' The cases are listed as 3, then 1 and 2, then 4, but their values do not overlap, so
            ' the order has no effect. As with the shirt tail, 1 and 2 share the zip pieces and
            ' any other value adds nothing.
            Select Case udtStyle.BClosure
                Case 3        ' Single Button
                    Select Case iLength
                        Case 3
                            SymbolName = "SngVFrontHemExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SngVFrontHemExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SngVFrontHemExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 1, 2                     ' Zipper Closure
                    Select Case iLength
                        Case 3
                            SymbolName = "ZipVFrontHemExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ZipVFrontHemExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ZipVFrontHemExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4        ' Button Overlap
                    Select Case iLength
                        Case 3
                            SymbolName = "BOverlapVFrontHemExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BOverlapVFrontHemExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BOverlapVFrontHemExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' The pleat extension is placed after the closure extension, whatever BClosure and
            ' BDarts are. Its short variant is VHemPleatExt, with no Short suffix, like VFrontHem
            ' above.
            If udtStyle.CbBoxPleat = True Then
                Select Case iLength
                    Case 3
                        SymbolName = "VHemPleatExtLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "VHemPleatExtKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "VHemPleatExt"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

        ' An S-line hem gets one base outline, chosen from three sets by FDarts and style, then at
        ' most one closure extension. This shape places no box-pleat extension.
        Case 5      ' S-LINE HEMS
            ' FDarts 8, 9 and 12 take precedence over the Side Placket style, so such a garment
            ' gets the princess outline.
            Select Case udtStyle.FDarts
                ' FDarts 8, 9 or 12 pick the SideVHemPrincess set, whose short name has no suffix.
                Case 8, 9, 12      ' PRINCESS SEAM & DOUBLE DARTS
                    Select Case iLength
                        Case 3
                            SymbolName = "SideVHemPrincessLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SideVHemPrincessKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SideVHemPrincess"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case Else
                    ' Compared against the style's text, so the name must match for the placket
                    ' outline to be chosen.
                    If udtStyleText.UStyle = "Side Placket" Then
                        Select Case iLength
                            Case 3
                                SymbolName = "SidePlacketSideVHemLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SidePlacketSideVHemKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SidePlacketSideVHemShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' A style other than Side Placket, with FDarts outside 8, 9 and 12, gets
                        ' the plain SideVHem set.
                        Select Case iLength
                            Case 3
                                SymbolName = "SideVHemLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SideVHemKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideVHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

            End Select
            ' Only the button overlap closure has an S-line extension; other closures add none.
            Select Case udtStyle.BClosure
                ' For example, a Side Placket style with FDarts 1, BClosure 4 and iLength 2 places
                ' SidePlacketSideVHemKnee and then BOverlapSideVHemExtKnee.
                Case 4        ' Button Overlap
                    Select Case iLength
                        Case 3
                            SymbolName = "BOverlapSideVHemExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BOverlapSideVHemExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BOverlapSideVHemExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        ' High-low places its layers in a different order from the shirt-tail and V-front hems:
        ' the pleat extension first, then the outline, then the closure extension.
        Case 6      ' HIGH-LOW HEMS
            ' The pleat extension is placed regardless of the Side Placket choice and the closure
            ' below.
            If udtStyle.CbBoxPleat = True Then
                Select Case iLength
                    Case 3
                        SymbolName = "HighLowPleatExtLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowPleatExtKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowPleatExt"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

            ' Side Placket styles replace the ordinary high-low back outline rather than adding to
            ' it.
            If udtStyleText.UStyle = "Side Placket" Then
                ' Unlike the S-line hem, FDarts is not read here, so any Side Placket style takes
                ' the placket outline.
                Select Case iLength
                    Case 3
                        SymbolName = "SidePlacketHighLowLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SidePlacketHighLowKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SidePlacketHighLowShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                Select Case iLength
                    Case 3
                        SymbolName = "HighLowBackLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighLowBackKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HighLowBackShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

            ' For dresses the extension depends only on LClosure being 1; BClosure is not read.
            If giGarmentType = modEnums.eGarmentType.Dress Then
                ' For example, a dress with LClosure 1 at iLength 2 places HighLowZipExtKnee. Any
                ' other LClosure adds no extension, whatever BClosure holds.
                If udtStyle.LClosure = 1 Then
                    Select Case iLength
                        Case 3
                            SymbolName = "HighLowZipExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighLowZipExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HighLowZipExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Else
                ' Only BClosure 3 and 1 add an extension here, and 2 adds nothing. This differs
                ' from the shirt-tail and V-front hems, where 2 shares the zip piece.
                Select Case udtStyle.BClosure
                    ' For other garment types the same HighLowZip pieces come from BClosure 1
                    ' instead of LClosure, and BClosure 3 uses the Sng set. For example, a
                    ' non-dress with BClosure 3, iLength 1 and no pleat places HighLowBackShort,
                    ' then HighLowSngExtShort.
                    Case 3        ' Single Button
                        Select Case iLength
                            Case 3
                                SymbolName = "HighLowSngExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HighLowSngExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HighLowSngExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 1                     ' Zipper Closure
                        Select Case iLength
                            Case 3
                                SymbolName = "HighLowZipExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HighLowZipExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HighLowZipExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            End If

        ' Shirred hems stack every segment up to the chosen length. For example, iLength 3 places
        ' the short, knee and long shirring, their three back pieces, the straight knee and long
        ' sides, and the long hem. Only 1, 2 and 3 are handled. Any other iLength places nothing,
        ' unlike the other hem shapes, where it falls to the short variant.
        Case 8      ' SHIRRED HEMS
            Select Case iLength
                ' The order is the three shirring segments, then the three back segments, then
                ' StraightKnee and StraightLong, and last StraightLongHem, nine symbols in all.
                Case 3
                    SymbolName = "ShirredShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightLongHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Knee length drops every Long piece and ends with StraightKneeHem instead, six
                ' symbols in all.
                Case 2
                    SymbolName = "ShirredShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightKneeHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Short length places three symbols: one shirring segment, one back segment and
                ' StraightShortHem. HemlineSweep is not read for shirred hems, so the closing hem
                ' is the straight variant at every length.
                Case 1
                    SymbolName = "ShirredShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirredBackShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        ' Every other hem shape gets a plain hem matching the hemline sweep. A sweep outside 1 to
        ' 3 draws no hem.
        Case Else
            ' This branches on the same HemlineSweep values the side sub uses, and it adds no
            ' closure or pleat extension.
            Select Case udtStyle.HemlineSweep
                Case 1        ' STRAIGHT
                    ' For example, a straight sweep at iLength 2 places only StraightKneeHem.
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightLongHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightKneeHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightShortHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2        ' FLARED
                    ' Any iLength other than 2 or 3 falls to FlaredShortHem.
                    Select Case iLength
                        Case 3
                            SymbolName = "FlaredLongHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredKneeHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredShortHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3        ' TAPERED
                    ' At long length this places TaperedLongHem, while the side sub pairs
                    ' StraightKnee with TaperedLong for the same sweep.
                    Select Case iLength
                        Case 3
                            SymbolName = "TaperedLongHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TaperedKneeHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TaperedShortHem"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
    End Select

End Sub

End Module
