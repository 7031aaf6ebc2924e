' Chooses which sleeve symbols to place from the style settings in udtStyle and udtStyleText, and
' passes each chosen name to PlaceBackDrawingSymbolBP at the one shared point dpP0. Control runs
' in two stages: an optional gusset symbol first, then a single Select Case on SleeveStyle that
' may place a base sleeve shape followed by overlay symbols such as splits, pleats, flanges,
' shirring or placket marks. Most shapes take a Short, Elbow, Med or Long variant from the length
' option 1 to 4 copied into iLength, and a SleeveSeam of 6 swaps a set-in shape for its flared
' form. SymbolName and iLength are shared state declared outside this routine, which it overwrites
' and leaves holding their last values. This routine only reads udtStyle, udtStyleText and dpP0,
' so they must be filled before the call.
Partial Module modDrawingsBack
    ''' <summary>
    ''' The result is only the side effect of the placement calls; nothing is returned. A style
    ''' whose values match no branch places at most the gusset symbol. Every placement goes to dpP0,
    ''' so all symbols placed in one call share one anchor point and differ only by name, in the
    ''' order the calls are made.
    ''' </summary>
    Friend Sub GetSleeveRightBackDrawing()
        ' iLength is copied once from SleeveLenOption and drives every length choice below: 1
        ' selects the Short symbol, 2 Elbow, 3 Med and 4 Long. Any other value, including 0,
        ' matches none of those cases, so length-dependent styles then place no length symbol at
        ' all.
        iLength = udtStyle.SleeveLenOption

        ' The gusset check runs before and apart from the sleeve style, so a gusset symbol can go
        ' with any sleeve shape. Either a set SleeveGusset or a KimonoStyle of 2 is enough. For
        ' example, SleeveStyle 5 with iLength 2 and a gusset places SleeveGussetR and then
        ' BellElbowR.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetR"

            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Only the first matching Case runs, and there is no Case Else, so a SleeveStyle value not
        ' listed below adds nothing after the gusset step. Several values share one branch through
        ' comma lists such as 6, 9, 16.
        Select Case udtStyle.SleeveStyle

            ' Style 47 places a single symbol and reads neither iLength nor SleeveSeam.
            Case 47 'Shaped Two Pc Sleeve
                SymbolName = "ShapedTwoPcR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            ' Styles 43 and 1 each match an empty branch, so for them only the gusset step can
            ' place anything.
            Case 43
            Case 1

            Case 2 'Set In Sleeve

                ' When the style text equals the literal string shown, this set-in style switches
                ' to the off-shoulder knit family, the same symbols that style 41 uses below.
                If udtStyleText.UStyle = "Shoulder Cut Out" Then
                    ' A SleeveSeam of 6 selects the flared knit names. Any other seam value falls
                    ' to the plain knit names in the Else branch.
                    If udtStyle.SleeveSeam = 6 Then

                        ' Length picks the suffix. For example, iLength 3 with SleeveSeam 6 places
                        ' OffShoulderFlaredKnitMedR, and an iLength outside 1 to 4 places nothing.
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderFlaredKnitShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderFlaredKnitElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderFlaredKnitMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderFlaredKnitLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' Same length mapping without the Flared part, so iLength 1 places
                        ' OffShoulderKnitShortR.
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderKnitShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderKnitElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderKnitMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderKnitLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Else
                    ' Ordinary set-in path: the outer Select picks the length, and the inner
                    ' Select picks flared for SleeveSeam 6 or set-in for every other seam value.
                    ' Each valid length gives one symbol; iLength 4 with SleeveSeam 2 places
                    ' SetInLongR.
                    Select Case iLength

                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongR"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If


            ' Style 100 places one draped symbol whatever the length or seam.
            Case 100  'Draped Sleeve
                SymbolName = "DrapedSleeveR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            ' Style 41 repeats the off-shoulder knit mapping of the shoulder-cut-out set-in case
            ' above, keyed on SleeveSeam 6 and iLength. The two copies are separate, so a change
            ' to one does not reach the other.
            Case 41

                If udtStyle.SleeveStyle = 100 Then

                    SymbolName = "FullOffShoulderR"

                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                If udtStyle.SleeveSeam = 6 Then 'If flare, add different symbol

                    ' For example, iLength 2 here places OffShoulderFlaredKnitElbowR.
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderFlaredKnitShortR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderFlaredKnitElbowR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderFlaredKnitMedR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderFlaredKnitLongR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                Else
                    ' Seams other than 6 use the plain knit names, so iLength 4 places
                    ' OffShoulderKnitLongR.
                    Select Case iLength

                        Case 1
                            SymbolName = "OffShoulderKnitShortR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderKnitElbowR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderKnitMedR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderKnitLongR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If

            Case 3  'Darted Cap Sleeve
                ' Style 3 always places the darted cap symbol first and then adds a set-in or
                ' flared body by length, so a valid length gives two symbols at dpP0.
                SymbolName = "DartedCapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                ' This length-and-seam block repeats the set-in mapping used for style 2. iLength
                ' 3 with SleeveSeam 6 adds FlaredSleeveMedR after DartedCapR, while iLength 0
                ' leaves DartedCapR alone.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select


            Case 39  'Ruched Sleeve
                ' Ruched styles read neither SleeveSeam nor ArmholeType; only an iLength of 1 to 4
                ' chooses a symbol.
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 4 'Back Petal 

                ' Style 4 places one fixed symbol without consulting length or seam.
                SymbolName = "BackPetalR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 5 'Bell Sleeve

                ' Bell symbols follow the plain four-length mapping with no flared variant.
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 26 'Bishop
                ' Bishop also uses only the four-length mapping; a SleeveSeam of 6 does not change
                ' its symbol.
                Select Case iLength

                    Case 1
                        SymbolName = "BishopShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Styles 6, 9 and 16 share one branch that places two layers per length: first the
            ' set-in or flared body chosen by SleeveSeam, then a split symbol chosen by
            ' ArmholeType.
            Case 6, 9, 16

                ' Worked case: iLength 2, SleeveSeam 1 and ArmholeType 1 place SetInElbowR and
                ' then ClassicSplitElbowR.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' ArmholeType 1 gives the Classic split and 2 the Casual split. Any other
                        ' armhole value, including 3, leaves only the body symbol. Each of the
                        ' four lengths repeats this pair of Selects with its own suffix.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select


            Case 31 'Short Cap Sleeve
                ' Styles 31, 7 and 48 each place one cap symbol and never read iLength.
                SymbolName = "ShortCapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7  'Cap Sleeve
                SymbolName = "CapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 48
                SymbolName = "PuffedCapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 27  'Cut on Pouf
                ' Style 27 layers two symbols, CapR then CutOnCapR, whatever the length.
                SymbolName = "CapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 38  'Cut on Pouf
                ' Style 38 also places a cut-on cap, but pairs it with the short half-circle
                ' symbol at every length, so iLength never picks the half-circle suffix here.
                SymbolName = "CutOnCapR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 8  'Pouf Sleeve

                ' Pouf symbols depend on iLength alone.
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 10 'Cowl Sleeve

                ' Cowl lengths 1 to 3 ignore SleeveSeam; only length 4 checks it.
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' At length 4, a SleeveSeam of 6 places the generic FlaredSleeveLongR in
                        ' place of CowlLongR, so a flared long cowl places no cowl-named symbol.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 11, 44 'Pleated Sleeve
                ' Styles 11 and 44 branch on ArmholeType before length: 1 leads to the Classic
                ' pleat names, and 2 or 3 lead to the Casual pleat names. Any other ArmholeType
                ' places no sleeve symbol at all, unlike the split styles, which still place the
                ' body.
                Select Case udtStyle.ArmholeType
                    Case 1
                        ' Each length places the set-in or flared body first and then the pleat
                        ' overlay. For example, iLength 3 with SleeveSeam 6 places
                        ' FlaredSleeveMedR and then ClassicPleatedMedR.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "ClassicPleatedLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2, 3
                        ' The Casual path mirrors the Classic one and changes only the overlay
                        ' names. iLength 1 with SleeveSeam 0 gives SetInShortR followed by
                        ' CasualPleatedShortR.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                SymbolName = "CasualPleatedElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            Case 36

                ' Style 36 maps length straight to a slit symbol without a separate body layer.
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 12
                ' Style 12 selects a circle symbol from length only.
                Select Case iLength

                    Case 1
                        SymbolName = "CircleShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 28 'Half Circle
                ' Half circle follows the same four-length mapping. Its short name is also placed
                ' by style 38 above at every length.
                Select Case iLength
                    Case 1

                        SymbolName = "HalfCircleShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13
                ' Style 13 maps length to the offset sleeve symbols and reads no other setting.
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 14
                ' Styles 14 and 35 each place one fixed symbol whatever the length.
                SymbolName = "JulietR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 35 'Pointed Juliet

                SymbolName = "JulietPointedR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            Case 15
                ' Style 15 runs two Selects on the same iLength. This first one adds a set-in body
                ' for lengths 1 to 4 and ignores SleeveSeam.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
                ' The second Select adds shirring only for Med and Long, so lengths 1 and 2 end
                ' with the set-in body alone. iLength 4 places SetInLongR and then ShirredLongR.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 17
                ' Style 17 picks an overarm seam symbol by length only.
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4

                        SymbolName = "OverarmSeamLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 18 'Leg O Mutton
                ' One symbol with no length variant.
                SymbolName = "LegOMuttonR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 19
                ' Lantern symbols come from length alone.
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select


            Case 25 'Ruffle
                ' Styles 25 and 37 each place one fixed symbol.
                SymbolName = "RuffleR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 37
                SymbolName = "ShortFlangeR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 20
                ' Style 20 places set-in bodies for lengths 1 to 3 without reading SleeveSeam.
                ' Only length 4 swaps to the flared name when SleeveSeam is 6.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select



                End Select
            Case 21
                ' Style 21 repeats the style 20 mapping line for line, so both give the same
                ' symbols for the same inputs.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select



                End Select
            Case 22, 23
                ' Styles 22 and 23 choose by the style text rather than by a number: "Shoulder
                ' Drape" places nothing here, "Shrug" places set-in bodies, and any other text
                ' falls to the kimono symbols.
                Select Case udtStyleText.UStyle

                    ' This case is empty, so for Shoulder Drape only the placket step below can
                    ' add a symbol.
                    Case "Shoulder Drape"


                    Case "Shrug"
                        Select Case iLength
                            Case 1
                                SymbolName = "SetInShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SetInElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SetInMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SetInLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        End Select
                    Case Else

                        ' Kimono names follow the four-length mapping, so iLength 2 places
                        ' KimonoElbowR.
                        Select Case iLength
                            Case 1
                                SymbolName = "KimonoShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The placket overlay runs after the text-based choice for every UStyle value,
                ' Shoulder Drape included, and only for styles 22 and 23.
                If udtStyle.ShoulderPlacket = True Then

                    ' This Select reads SleeveLenOption directly instead of the iLength copy, with
                    ' the same meaning for 1 to 4. Listing Long first does not change which case
                    ' matches.
                    Select Case udtStyle.SleeveLenOption
                        Case 4
                            SymbolName = "SpLongR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SpMedR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SpElbowR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SpShortR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

            Case 24
                ' Peasant symbols depend only on length.
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 29
                ' Style 29 places a set-in body and then a flange overlay with the same length
                ' suffix, so iLength 3 gives SetInMedR and then FlangeMedR. SleeveSeam is not
                ' read.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SetInElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SetInMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SetInLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 30
                ' Style 30 always uses the flared body names whatever SleeveSeam holds. Lengths 1
                ' and 2 place only that body.
                Select Case iLength
                    Case 1

                        SymbolName = "FlaredSleeveShortR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "FlaredSleeveElbowR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "FlaredSleeveMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        ' Med and Long add a fitted-flare layer after the body.
                        SymbolName = "FitFlareMedR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' A SleeveHemShape of 3 adds a third layer, gathers, so iLength 3 with hem
                        ' shape 3 places FlaredSleeveMedR, FitFlareMedR and FitGathersMedR in that
                        ' order.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        End If

                    Case 4

                        SymbolName = "FlaredSleeveLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Same hem-shape rule for the long length. Other hem shapes stop after
                        ' FitFlareLongR.
                        If udtStyle.SleeveHemShape = 3 Then

                            SymbolName = "FitGathersLongR"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select

            Case 32
                ' Styles 32 and 33 ignore iLength: they always place the long set-in body and then
                ' a long two-piece overlay picked by ArmholeType.
                SymbolName = "SetInLongR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' ArmholeType 1 chooses the Classic overlay and 2 the Casual one. Type 3 and any
                ' other value get no overlay, unlike styles 11, 44 and 34, where 3 shares the
                ' Casual path.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CasualTwoPcLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select


            ' Same symbols and armhole rule as style 32 above, kept as a separate copy.
            Case 33
                SymbolName = "SetInLongR"

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CasualTwoPcLongR"

                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 34
                ' Style 34 has no separate body layer: one flared gored symbol is chosen by
                ' ArmholeType and length together.
                Select Case udtStyle.ArmholeType

                    Case 1
                        ' ArmholeType 1 with iLength 2 places ClassicFlaredGoredElbowR.
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2, 3
                        ' ArmholeType 2 or 3 takes the Casual names. Any other armhole value
                        ' places nothing for this style.
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongR"

                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Styles 40, 42, 45 and 46 match empty branches, so only the gusset step can add a
            ' symbol for them, the same outcome as an unlisted style.
            Case 40

            Case 42

            Case 45

            Case 46


        End Select
    End Sub

End Module
