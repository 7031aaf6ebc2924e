Imports CADEngineCameo.NET

Partial Module modDrawings
    ''' <summary>
    ''' Adds the left-sleeve symbols for the current style to the drawing. Every symbol goes at the
    ''' same point, dpP0, and the right sleeve is not touched here. Each PlaceDrawingSymbolBP call
    ''' adds one symbol, so a branch that makes two calls leaves two symbols at dpP0. Style numbers
    ''' with no Case below place nothing beyond the gusset.
    ''' </summary>
    Friend Sub GetSleeveLeftDrawing()
        ' iLength picks the length variant in most branches below: 1 is Short, 2 is Elbow, 3 is
        ' Med and 4 is Long. Any other value matches no inner Case, so length-driven styles then
        ' place nothing. iLength and SymbolName are not declared in this Sub, so the values set
        ' here are still there after it returns. If no symbol is placed, SymbolName keeps whatever
        ' it held before.
        iLength = udtStyle.SleeveLenOption
        ' The gusset check runs before and apart from the style Select, so a gusset is added even
        ' for styles that place no sleeve symbol. It is added when either SleeveGusset is set or
        ' KimonoStyle is 2. VB's Or does not short-circuit, so both operands are always evaluated.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            ' SymbolName is set before each placement, so if the style Select below places
            ' nothing, "SleeveGussetL" is the value left in SymbolName. Style 43 with SleeveGusset
            ' set is one such case.
            SymbolName = "SleeveGussetL"
            ' The gusset is placed before any sleeve symbol, so it always comes first in placement
            ' order. For example, style 9 with SleeveGusset set and iLength 1 places
            ' SleeveGussetL, then SetInShortL.
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' Each style number appears in only one Case, so moving Cases around does not change which
        ' symbols are placed. A new style number needs its own Case or it silently draws only the
        ' gusset.
        Select Case udtStyle.SleeveStyle
            ' Styles 43 and 1, and 40, 42, 45 and 46 at the end, deliberately place no sleeve
            ' symbol.
            Case 43
            ' Because this body is empty, style 1 can produce at most the gusset from above. With
            ' SleeveGusset false and KimonoStyle not 2, nothing is placed and SymbolName is left
            ' unchanged.
            Case 1
            ' Style 2 reads three inputs in turn: the text name, then SleeveSeam, then iLength. A
            ' matching name outranks the seam. Seam 6 with any other name gives a FlaredSleeve
            ' symbol, not an off-shoulder one.
            Case 2
                ' Style 2 is split by the style's text name. The string must match "Shoulder Cut
                ' Out" exactly for the off-shoulder symbols to be chosen. Any other name falls
                ' through to the set-in or flared symbols. The symbols chosen for the exact match
                ' are the same ones style 41 uses.
                If udtStyleText.UStyle = "Shoulder Cut Out" Then
                    ' SleeveSeam 6 selects the flared variant throughout this Sub. Every other
                    ' seam value gets the plain variant of the same length.
                    If udtStyle.SleeveSeam = 6 Then
                        ' Only iLength 1 to 4 reaches a placement in this flared off-shoulder
                        ' table. An iLength of 0 or 5 with the matching name and seam 6 leaves
                        ' just the gusset, if any.
                        Select Case iLength
                            Case 1
                                ' For example, name "Shoulder Cut Out", SleeveSeam 6 and iLength 1
                                ' land here and place OffShoulderFlaredKnitShortL as the only
                                ' sleeve symbol.
                                SymbolName = "OffShoulderFlaredKnitShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderFlaredKnitElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                ' Med is iLength 3. With the matching name and seam 6, this is the
                                ' single sleeve symbol placed.
                                SymbolName = "OffShoulderFlaredKnitMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderFlaredKnitLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' This plain off-shoulder table mirrors the flared one length for length.
                        ' Only the Flared part of each symbol name is dropped.
                        Select Case iLength
                            Case 1
                                ' For example, "Shoulder Cut Out" with SleeveSeam 2 and iLength 1
                                ' reaches here, because any seam other than 6 takes the plain
                                ' table.
                                SymbolName = "OffShoulderKnitShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderKnitElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderKnitMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                ' Long is iLength 4. It is the last length tested, so the order of
                                ' these Cases has no effect on the result.
                                SymbolName = "OffShoulderKnitLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Else
                    ' This length-by-seam table for style 2 is repeated unchanged for styles 21,
                    ' 44, 3 and 6. A change to one copy has to be made in each of them to keep
                    ' those styles drawing alike.
                    Select Case iLength
                        ' Here length is chosen first and seam second, the reverse of the
                        ' off-shoulder branch above. The symbol still depends only on the pair of
                        ' values.
                        Case 1
                            ' Case 6 tests SleeveSeam exactly. Case Else catches every other seam,
                            ' including 0 when the seam is left at its default.
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    ' For example, style 2 with a name other than "Shoulder Cut
                                    ' Out", iLength 1 and SleeveSeam 6 places FlaredSleeveShortL.
                                    SymbolName = "FlaredSleeveShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' With the same inputs but SleeveSeam 5, the set-in short
                                    ' symbol is placed instead of the flared one.
                                    SymbolName = "SetInShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    ' Elbow with seam 6: one flared elbow symbol and no set-in
                                    ' symbol. Exactly one of the two is placed per call.
                                    SymbolName = "FlaredSleeveElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Med with any seam but 6. For example, SleeveSeam 1 and
                                    ' iLength 3 give SetInMedL.
                                    SymbolName = "SetInMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    ' Long with seam 6. This is the only branch in the style 2
                                    ' fallback where a flared long symbol is drawn.
                                    SymbolName = "FlaredSleeveLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Style 47 places one fixed symbol; length and seam are not read.
            Case 47
                ' ShapedTwoPcL still follows any gusset. Because iLength is not read, even an
                ' out-of-range length draws it.
                SymbolName = "ShapedTwoPcL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 39 picks ruched symbols by length alone. Seam and armhole are not read, and an
            ' iLength outside 1 to 4 leaves only the gusset, if any.
            Case 39
                Select Case iLength
                    Case 1
                        ' For example, style 39 with iLength 1 places RuchedShortL whatever
                        ' SleeveSeam holds, even 6.
                        SymbolName = "RuchedShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 100 places one fixed symbol; length and seam are not read.
            Case 100
                ' DraperdSleeveL is drawn even when SleeveLenOption is outside 1 to 4, since this
                ' branch never consults iLength.
                SymbolName = "DrapedSleeveL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 41
                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Style 41 chooses the flared or plain off-shoulder symbol by seam and length.
                ' This is the same choice style 2 makes for "Shoulder Cut Out".
                If udtStyle.SleeveSeam = 6 Then
                    ' For example, style 41 with SleeveSeam 6 and iLength 3 places
                    ' OffShoulderFlaredKnitMedL. Unlike style 2, no text name is checked first.
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderFlaredKnitShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderFlaredKnitElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderFlaredKnitMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderFlaredKnitLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' For example, style 41 with SleeveSeam 0 and iLength 4 takes this plain table
                    ' and places OffShoulderKnitLongL.
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderKnitShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderKnitElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderKnitMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderKnitLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If


            ' Styles 21 and 44 share one branch and always draw the same symbols.
            Case 21, 44
                ' For example, style 44 with iLength 4 and SleeveSeam 6 places FlaredSleeveLongL.
                ' The same length with seam 1 gives SetInLongL.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                ' Styles 21 and 44 have no name test. Unlike style 2, they can
                                ' never reach the off-shoulder symbols.
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The seam type is not read here, so style 29 always uses the set-in base, never the
            ' flared one. The flange symbol of the same length is placed after the base. For
            ' example, iLength 2 places SetInElbowL, then FlangeElbowL.
            Case 29
                ' An iLength outside 1 to 4 places neither the base nor the flange for style 29.
                ' Only the gusset, if any, remains.
                Select Case iLength
                    Case 1
                        ' In every length the set-in base is placed before its flange, so the
                        ' flange always follows its matching base in placement order.
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' After this branch SymbolName holds "FlangeLongL", the last name passed,
                        ' not the set-in base.
                        SymbolName = "FlangeLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' DartedCapL is placed for every length and seam, before the length symbol. If iLength
            ' is outside 1 to 4, the cap alone is drawn.
            Case 3
                ' DartedCapL sits before the length Select, so iLength and SleeveSeam cannot
                ' suppress it.
                SymbolName = "DartedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' For example, style 3 with iLength 3 and SleeveSeam 6 places DartedCapL, then
                ' FlaredSleeveMedL. If a gusset is also due, three symbols end up at dpP0.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                ' Style 3, Elbow, seam 6: the cap first, then the flared elbow
                                ' sleeve.
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 4, 7, 14, 18, 25, 31, 35, 37 and 48 each place a single fixed symbol whatever
            ' the length.
            Case 4
                ' PetalL ignores SleeveSeam too. A seam of 6 does not switch style 4 to a flared
                ' symbol.
                SymbolName = "PetalL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 5 chooses bell symbols by length only. SleeveSeam has no effect here.
            Case 5
                Select Case iLength
                    Case 1
                        ' For example, style 5 with iLength 1 places BellShortL, and an iLength of
                        ' 5 places nothing for this style.
                        SymbolName = "BellShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 26 follows the same pattern with bishop symbols: one symbol per valid length,
            ' and seam is ignored.
            Case 26
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 6 uses the same length-by-seam table as the style 2 fallback. With no name
            ' test before it, every style 6 call reaches it.
            Case 6
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                ' For example, style 6 with iLength 1 and SleeveSeam 6 places
                                ' FlaredSleeveShortL.
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' ShortCapL is one fixed symbol. Length and seam are not read for style 31.
            Case 31
                SymbolName = "ShortCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' CapL is style 7's only symbol. Style 27 also places CapL, but adds CutOnCapL after
            ' it.
            Case 7
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' PuffedCapL is fixed for style 48. It differs from style 8, which picks a puff symbol
            ' by length.
            Case 48
                SymbolName = "PuffedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 27 places two symbols, CapL then CutOnCapL, whatever the length.
            Case 27
                ' For example, style 27 with SleeveGusset set places SleeveGussetL, CapL, then
                ' CutOnCapL, and leaves SymbolName as "CutOnCapL".
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 38 always uses the Short half-circle, whatever iLength holds.
            Case 38
                ' Style 38 places CutOnCapL before the half-circle. This is the reverse of style
                ' 27, where the cut-on cap comes second.
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Style 28 with iLength 1 places this same HalfCircleShortL, but without
                ' CutOnCapL.
                SymbolName = "HalfCircleShortL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 8 picks a puff symbol by length alone. The seam is not read.
            Case 8
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For style 10, Short, Elbow and Med read only iLength. SleeveSeam is consulted only
            ' in the Long branch below.
            Case 10
                Select Case iLength
                    Case 1
                        ' For example, style 10 with iLength 1 and SleeveSeam 6 still places
                        ' CowlShortL.
                        SymbolName = "CowlShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' For style 10, only the Long length lets seam 6 replace the cowl with
                        ' FlaredSleeveLongL. Short, Elbow and Med always draw the cowl symbol.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                ' For example, style 10 with iLength 4 and SleeveSeam 6 places
                                ' FlaredSleeveLongL, and no cowl symbol is drawn at all.
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Any seam other than 6 keeps the cowl at Long length.
                                SymbolName = "CowlLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 9, 15 and 16 draw set-in symbols by length only. Seam 6 does not switch them
            ' to flared.
            Case 9
                ' For example, style 9 with iLength 2 and SleeveSeam 6 places SetInElbowL, because
                ' this table has no seam test.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 11 reads ArmholeType, then iLength, then SleeveSeam. Each path that reaches a
            ' valid length places exactly two symbols: a base, then a pleat.
            Case 11
                ' Style 11 picks Classic pleats for ArmholeType 1 and Casual pleats for 2 or 3.
                ' Any other armhole type draws nothing for this style.
                Select Case udtStyle.ArmholeType
                    ' ArmholeType 1 takes the Classic pleat symbols. The base-sleeve choice inside
                    ' matches the length-by-seam table used by styles 2, 21, 44, 3 and 6.
                    Case 1
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        ' For example, ArmholeType 1, iLength 1 and SleeveSeam 6
                                        ' place FlaredSleeveShortL, then ClassicPleatedShortL.
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The pleat symbol follows the base symbol whatever the seam
                                ' value, so both are placed for every seam.
                                SymbolName = "ClassicPleatedShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' Elbow pleat, placed after whichever elbow base the seam picked.
                                SymbolName = "ClassicPleatedElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' Long pleat. After this line SymbolName holds
                                ' "ClassicPleatedLongL" whatever base was chosen.
                                SymbolName = "ClassicPleatedLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' This is the same structure as the ArmholeType 1 branch, with Casual pleat
                    ' symbols in place of Classic ones.
                    Case 2, 3
                        ' For example, ArmholeType 3, iLength 2 and SleeveSeam 4 place
                        ' SetInElbowL, then CasualPleatedElbowL.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The Casual pleat follows the base just as the Classic one does
                                ' in the ArmholeType 1 branch.
                                SymbolName = "CasualPleatedShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' For ArmholeType 2 or 3 with iLength 4, this is the second and
                                ' last symbol placed by style 11.
                                SymbolName = "CasualPleatedLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 36 picks a slit symbol by length only. An out-of-range iLength places nothing.
            Case 36
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 12 picks a circle symbol by length. Seam and armhole are not read.
            Case 12
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 28 picks a half-circle by length. At iLength 1 its only symbol is the
            ' HalfCircleShortL that style 38 also places.
            Case 28
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 13 picks an offset-sleeve symbol by length alone.
            Case 13
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' JulietL is fixed for style 14. Style 35 has its own pointed variant in a separate
            ' Case.
            Case 14
                SymbolName = "JulietL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' JulietPointedL is placed alone. Style 35 does not also place JulietL.
            Case 35
                SymbolName = "JulietPointedL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 15 uses the same set-in-only table as styles 9 and 16, so the three styles
            ' draw identical symbols for a given iLength.
            Case 15
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 16 is the same as style 15. For example, iLength 3 places SetInMedL whatever
            ' the seam.
            Case 16
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 17 picks an overarm-seam symbol by length only.
            Case 17
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' LegOMuttonL is fixed for style 18, with no length variants.
            Case 18
                SymbolName = "LegOMuttonL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 19 picks a lantern symbol by length. Values outside 1 to 4 place nothing.
            Case 19
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' RuffleL is fixed for style 25.
            Case 25
                SymbolName = "RuffleL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' ShortFlangeL is style 37's one symbol. Style 29 instead places length-specific
            ' flange symbols after a set-in base.
            Case 37
                SymbolName = "ShortFlangeL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 20 matches styles 9, 15 and 16 for Short to Med. It differs only at Long,
            ' where iLength 4 with seam 6 gives FlaredSleeveLongL instead of SetInLongL.
            Case 20
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' For style 20, only the Long length reads the seam. The other lengths
                        ' always use set-in symbols.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 22, 23
                ' Styles 22 and 23 are split by the style's text name. "Shoulder Drape" places no
                ' sleeve symbol. "Shrug" uses set-in symbols. Every other name uses kimono
                ' symbols.
                Select Case udtStyleText.UStyle
                    ' An empty Case: "Shoulder Drape" leaves only a possible gusset. Names
                    ' matching neither listed text go to Case Else and get kimono symbols.
                    Case "Shoulder Drape"
                    ' Only the Long length checks the seam here. For example, Shrug with iLength 4
                    ' and SleeveSeam 6 places FlaredSleeveLongL, while iLength 3 with seam 6 still
                    ' places SetInMedL.
                    Case "Shrug"
                        ' The Shrug table is the same as style 20's.
                        Select Case iLength
                            Case 1
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' The kimono symbols ignore the seam type. With KimonoStyle 2, the gusset
                    ' added at the top also appears alongside them.
                    Case Else
                        ' For example, style 23 with another name and iLength 2 places
                        ' KimonoElbowL. If KimonoStyle is 2, SleeveGussetL was already placed
                        ' before it.
                        Select Case iLength
                            Case 1
                                SymbolName = "KimonoShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 24 picks a peasant symbol by length alone.
            Case 24
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 30
                ' The seam type is not read here; style 30 always uses the flared base. Short and
                ' Elbow draw only the flared sleeve. Med and Long add the fit-flare symbol on top.
                Select Case iLength
                    Case 1
                        ' For example, style 30 with iLength 1 places FlaredSleeveShortL whatever
                        ' SleeveSeam or SleeveHemShape holds.
                        SymbolName = "FlaredSleeveShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' FitFlareMedL is placed after the flared base. With no hem shape 3, this
                        ' pair is the whole output for iLength 3.
                        SymbolName = "FitFlareMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' SleeveHemShape 3 adds gathers, but only in the Med and Long branches.
                        ' For example, iLength 4 with hem shape 3 places FlaredSleeveLongL,
                        ' FitFlareLongL and FitGathersLongL, in that order.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' The Long branch repeats the Med steps with Long names: base, fit-flare, then
                    ' gathers only for hem shape 3.
                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Two fixed symbols. Because iLength is not read, even an out-of-range length draws
            ' both.
            Case 32
                ' Style 32 always draws the Long symbols, whatever iLength holds.
                SymbolName = "SetInLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' TwoPcFrontLongL follows the set-in base, so SymbolName ends as
                ' "TwoPcFrontLongL".
                SymbolName = "TwoPcFrontLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 33
                ' Style 33 draws only Long symbols, whatever iLength holds. It chooses Classic for
                ' ArmholeType 1 and Casual for 2 or 3. Other armhole types place nothing.
                Select Case udtStyle.ArmholeType
                    ' For example, ArmholeType 1 places SetInLongL, then ClassicThreePcLongL.
                    Case 1
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' ArmholeType 2 and 3 share the Casual symbol. Both place SetInLongL first, as
                    ' type 1 does.
                    Case 2, 3
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CasualThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 34
                ' Style 34 chooses Classic or Casual gored symbols by armhole type, then by
                ' length. An armhole type other than 1 to 3 places nothing.
                Select Case udtStyle.ArmholeType
                    ' For example, ArmholeType 1 with iLength 2 places ClassicFlaredGoredElbowL
                    ' alone. Seam is not read, so no separate set-in or flared base is added.
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' For example, ArmholeType 2 with iLength 4 places CasualFlaredGoredLongL.
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 40 is listed with an empty body. Like any unlisted style, it leaves only the
            ' gusset decision made at the top.
            Case 40
            Case 42
            Case 45
            ' Style 46 is the last listed Case. After the Select the Sub returns, with SymbolName
            ' holding the last name placed, or its earlier value if nothing was placed.
            Case 46
        End Select
    End Sub

End Module
