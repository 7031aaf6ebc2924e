' Picks the hemline-treatment drawing symbols for skirts and pants and places them.
' GetHemlineTreatment first calls GetDrawingLength. It then branches on the treatment text, the
' hemline sweep and the length code iLength, and in some cases also on gather style, waist fit or
' garment type, to build a symbol name. Each chosen name is written to the shared SymbolName
' variable and handed to PlaceDrawingSymbolBP at the one anchor point dpP0. In every branch,
' length code 3 selects a Long symbol, 2 selects a Knee symbol and any other value selects a Short
' symbol.
Partial Module modDrawings
    'part(s) of the skirts and pants code

    Friend Sub GetHemlineTreatment()
        ' GetDrawingLength is called before any branch so that the iLength handed to it is the
        ' value every Select below tests. sLength, sPantLeg, sClosure and sBClosure are passed
        ' along too, but nothing later in this method reads them.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)
        ' The treatment text is matched against six exact strings: Ruffle, Flounce, Godets,
        ' Handkerchief, Ribbing and Band. Any other value matches no Case, so nothing is placed
        ' and SymbolName keeps whatever it held before the call.
        Select Case udtStyleText.HemlineTreatment
            Case "Ruffle"
                ' Or evaluates both sides, and either one being "Gathered" is enough to pick the
                ' gathered ruffle set. For example, LStyle "Gathered" with any PeplumStyle gives
                ' the gathered symbols. The gathered set only has Straight and Flared entries.
                If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
                    ' Only Straight and Flared sweeps are handled for a gathered ruffle. A Tapered
                    ' sweep, or any other sweep value, falls through with no symbol placed.
                    Select Case udtStyle.HemlineSweep
                        Case enumHemlineSweep.Straight
                            ' The length code maps to the name suffix. For example, iLength 3
                            ' gives "StraightGatheredRuffleLong", 2 gives
                            ' "StraightGatheredRuffleKnee", and 1 gives
                            ' "StraightGatheredRuffleShort".
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightGatheredRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightGatheredRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Case Else catches every value other than 2 and 3, so 0, 1 and
                                ' anything above 3 all produce the Short symbol rather than
                                ' nothing.
                                Case Else
                                    SymbolName = "StraightGatheredRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case enumHemlineSweep.Flared
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredGatheredRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredGatheredRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredGatheredRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    ' The plain ruffle set, unlike the gathered one, also has a Tapered entry.
                    ' With LStyle and PeplumStyle both not "Gathered", a tapered sweep does get a
                    ' ruffle symbol.
                    Select Case udtStyle.HemlineSweep
                        Case enumHemlineSweep.Straight
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case enumHemlineSweep.Flared
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The tapered plain ruffle follows the same 3/2/other pattern, giving
                        ' names from "TaperedRuffleLong" to "TaperedRuffleShort".
                        Case enumHemlineSweep.Tapered
                            Select Case iLength
                                Case 3
                                    SymbolName = "TaperedRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TaperedRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "TaperedRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Flounce ignores the gather style entirely. The name is built only from sweep and
            ' length, for example Flared with iLength 2 gives "FlaredFlounceKnee".
            Case "Flounce"
                Select Case udtStyle.HemlineSweep
                    Case enumHemlineSweep.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case enumHemlineSweep.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case enumHemlineSweep.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Each Godets path places two symbols, the godet drawing first and then a matching hem
            ' drawing. Both share the anchor dpP0, so changing one symbol's origin affects how the
            ' two line up.
            Case "Godets"
                Select Case udtStyle.HemlineSweep
                    Case enumHemlineSweep.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "GodetStraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' SymbolName is reassigned between the two placements. The first
                                ' call must run before this assignment, or the godet name would be
                                ' lost.
                                SymbolName = "StraightLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GodetStraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Only the short straight godet varies by waist fit; the long and
                                ' knee versions above ignore it. For example, Fitted with iLength
                                ' 1 gives "GodetStraightFittedShort".
                                Select Case udtStyle.WaistFit
                                    Case enumFitType.Fitted
                                        SymbolName = "GodetStraightFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case enumFitType.SemiFitted
                                        SymbolName = "GodetStraightSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case enumFitType.UnFitted
                                        SymbolName = "GodetStraightUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The short hem sits outside the WaistFit Select, so it is placed
                                ' for every short straight godet. If WaistFit is none of the three
                                ' listed fits, "StraightShortHem" is still placed but no godet
                                ' symbol is.
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case enumHemlineSweep.Flared
                        ' For a flared sweep the waist fit is tested before the length. If
                        ' WaistFit is none of Fitted, SemiFitted or UnFitted, neither the godet
                        ' nor the hem symbol is placed. This differs from the Straight and Tapered
                        ' paths, where the hem still appears.
                        Select Case udtStyle.WaistFit
                            Case enumFitType.Fitted
                                Select Case iLength
                                    ' For the long and knee lengths all three fit branches place
                                    ' identical pairs, "GodetFlaredLong" plus "FlaredLongHem" and
                                    ' "GodetFlaredKnee" plus "FlaredKneeHem". Only the short case
                                    ' differs between fits.
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' The short flared godet name carries the fit, here
                                        ' Fitted. The hem "FlaredShortHem" is the same for all
                                        ' three fits.
                                        SymbolName = "GodetFlaredFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case enumFitType.SemiFitted
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Same as the Fitted branch except for the short godet,
                                        ' which becomes "GodetFlaredSemiFittedShort".
                                        SymbolName = "GodetFlaredSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case enumFitType.UnFitted
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' The UnFitted short godet is "GodetFlaredUnFittedShort".
                                        ' It is followed by the same "FlaredShortHem" as the other
                                        ' fits.
                                        SymbolName = "GodetFlaredUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case enumHemlineSweep.Tapered
                        ' The tapered godet path has the same shape as the straight one: length
                        ' first, and waist fit only for the short case.
                        Select Case iLength
                            Case 3
                                SymbolName = "GodetTaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GodetTaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' For example, sweep Tapered, iLength 1 and WaistFit SemiFitted
                                ' place "GodetTaperedSemiFittedShort" and then "TaperedShortHem".
                                Select Case udtStyle.WaistFit
                                    Case enumFitType.Fitted
                                        SymbolName = "GodetTaperedFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case enumFitType.SemiFitted
                                        SymbolName = "GodetTaperedSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case enumFitType.UnFitted
                                        SymbolName = "GodetTaperedUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' Like the straight path, this hem is placed after the fit Select
                                ' whatever WaistFit holds, so an unlisted fit yields a hem with no
                                ' godet.
                                SymbolName = "TaperedShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Handkerchief names use the short form "Hand". For example, Tapered with iLength 3
            ' gives "TaperedHandLong". Only one symbol is placed per call.
            Case "Handkerchief"
                Select Case udtStyle.HemlineSweep
                    Case enumHemlineSweep.Straight
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case enumHemlineSweep.Flared
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case enumHemlineSweep.Tapered
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ribbing uses If/ElseIf instead of Select Case, but the mapping is the same: 3 is
            ' Long, 2 is Knee, and any other value is Short.
            Case "Ribbing"
                Select Case udtStyle.HemlineSweep
                    Case enumHemlineSweep.Straight
                        ' Only iLength exactly 3 reaches the Long symbol. A code such as 4 falls
                        ' to the final Else and gives "StraightRibbingShort".
                        If iLength = 3 Then
                            SymbolName = "StraightRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "StraightRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "StraightRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case enumHemlineSweep.Flared
                        If iLength = 3 Then
                            SymbolName = "FlaredRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "FlaredRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FlaredRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case enumHemlineSweep.Tapered
                        If iLength = 3 Then
                            SymbolName = "TaperedRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "TaperedRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "TaperedRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Band is the only treatment that checks the garment type first. The hemline sweep is
            ' read only for garment types other than gtPants.
            Case "Band"
                Select Case giGarmentType
                    ' Case Is = gtPants matches the same values as Case gtPants. Pants always get
                    ' "BandLong", "BandKnee" or "BandShort" whatever the hemline sweep is.
                    Case Is = gtPants 'shorts
                        Select Case iLength
                            Case 3
                                SymbolName = "BandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Every garment type other than gtPants uses the skirt band set. Those names
                    ' include the sweep only for Flared and Tapered: the straight names are
                    ' "SkirtBandLong", "SkirtBandKnee" and "SkirtBandShort".
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case enumHemlineSweep.Straight
                                Select Case iLength
                                    Case 3
                                        SymbolName = "SkirtBandLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SkirtBandKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SkirtBandShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case enumHemlineSweep.Flared
                                ' For example, a non-pants garment with a flared sweep and iLength
                                ' 2 places "SkirtBandFlaredKnee".
                                Select Case iLength
                                    Case 3
                                        SymbolName = "SkirtBandFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SkirtBandFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SkirtBandFlaredShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case enumHemlineSweep.Tapered
                                ' A sweep value other than Straight, Flared or Tapered matches
                                ' none of these Cases, so a skirt band is placed only for those
                                ' three sweeps.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "SkirtBandTaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SkirtBandTaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SkirtBandTaperedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
End Module
