' Picks and places the left-side back-view sleeve symbols for the current style, reading the
' shared udtStyle and udtStyleText records. The routine copies the length option into iLength and
' adds a gusset symbol when one is requested. It then branches on SleeveStyle, and inside each
' branch on length, seam, armhole, waist, sweep or hem fields, to choose symbol names. Each chosen
' name is written into the shared SymbolName and passed with the point dpP0 to
' PlaceBackDrawingSymbolBP. After that, the right-side routine runs for most non-detachable
' sleeves, and the cuff routine runs last in every case.
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Module modDrawingsBack


    ''' <summary>
    ''' Decides symbol names only and never computes a position: every placement passes the same
    ''' point dpP0. A SleeveStyle value with no matching Case, and the Cases with empty bodies, add
    ''' no style symbols. The right-side and cuff steps at the end still run for them. VB Select
    ''' Case never falls through, so an empty Case such as 1 or 43 does nothing rather than sharing
    ''' the code of the next Case.
    ''' </summary>
    Friend Sub GetSleeveBackDrawing()
        ' iLength is a copy of the length option. The off-shoulder and cape branches read iLength,
        ' while most others read SleeveLenOption directly, so the two must stay equal for the
        ' branches to agree. Values 1 to 4 select the symbols ending Short, Elbow, Med and Long.
        ' Any other value makes almost every length lookup below place nothing.
        iLength = udtStyle.SleeveLenOption
        ' The gusset is placed before, and in addition to, whatever the sleeve style adds. Either
        ' condition alone is enough: KimonoStyle 2 with SleeveGusset False still places
        ' SleeveGussetL.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetL"
            ' SymbolName is a shared variable reused for every placement rather than a local. Each
            ' branch assigns it immediately before the call that uses it.
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Main dispatch on the sleeve style code. Each branch places zero or more symbols, and
        ' control then continues to the right-side and cuff steps after End Select.
        Select Case udtStyle.SleeveStyle
            ' Style 47 places one fixed symbol, whatever the length, seam or detachable setting.
            Case 47
                SymbolName = "ShapedTwoPcL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 43 and 1 have empty bodies, so nothing is placed for them here. Case 1 does
            ' not run the Case 2 code below.
            Case 43
            Case 1
            ' Style 2 splits on the style text. An exact string match on "Shoulder Cut Out" takes
            ' the off-shoulder symbols, and every other text takes the ordinary set-in path.
            Case 2
                If udtStyleText.UStyle = "Shoulder Cut Out" Then
                    ' The cut-out variant always places both the right and left facings. Style 41
                    ' further down drops the right facing for "One Shoulder".
                    SymbolName = "OffShoulderSleeveFacingR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OffShoulderSleeveFacingL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Seam type 6 switches every length to the flared knit set, and any other seam
                    ' value uses the plain knit set. The lookup reads iLength: with a length of 3
                    ' and seam 6 this places OffShoulderFlaredKnitMedL after the two facings.
                    If udtStyle.SleeveSeam = 6 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderFlaredKnitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderFlaredKnitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderFlaredKnitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderFlaredKnitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' With a length outside 1 to 4, only the two facings are placed for the
                        ' cut-out variant.
                        Select Case iLength
                            Case 1
                                SymbolName = "OffShoulderKnitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffShoulderKnitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderKnitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffShoulderKnitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Else
                    ' Detachable sleeves have convertible back symbols only for Med (3) and Long
                    ' (4). Short and elbow detachable sleeves place nothing here. The right-side
                    ' call at the end also skips detachable sleeves, so only the gusset and cuff
                    ' steps can add to them.
                    If udtStyle.SleeveDetachable Then
                        Select Case udtStyle.SleeveLenOption
                            Case 3
                                SymbolName = "SetInConvertibleMedBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SetInConvertibleBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' Fixed sleeves are chosen by length first, then seam type 6 swaps the
                        ' set-in symbol for the flared one of the same length. For example, length
                        ' 2 with seam 4 gives SetInElbowL, and length 2 with seam 6 gives
                        ' FlaredSleeveElbowL.
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                    Case Else
                                        SymbolName = "SetInShortL"
                                End Select
                                ' The placement sits after the inner Select, so exactly one of the
                                ' two names is placed for each length.
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                    Case Else
                                        SymbolName = "SetInMedL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                    Case Else
                                        SymbolName = "SetInLongL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
            ' Styles 3, 20 and 21 share the detachable and set-in tables used by style 2's
            ' ordinary path. The only difference between the three is the darted cap added for
            ' style 3.
            Case 3, 20, 21
                ' This inner test is what separates style 3 from 20 and 21 inside the shared
                ' branch. The cap is placed before the sleeve body symbol.
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' The convertible rule is the same as above: only lengths 3 and 4 give a symbol
                ' when the sleeve is detachable. For style 3, detachable at length 1, DartedCapL
                ' is the only symbol placed by this branch.
                If udtStyle.SleeveDetachable Then
                    Select Case udtStyle.SleeveLenOption
                        Case 3
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' The non-detachable path repeats the style 2 set-in table, with seam 6
                    ' choosing the flared variant of each length.
                    Select Case udtStyle.SleeveLenOption
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortL"
                                Case Else
                                    SymbolName = "SetInShortL"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowL"
                                Case Else
                                    SymbolName = "SetInElbowL"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedL"
                                Case Else
                                    SymbolName = "SetInMedL"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongL"
                                Case Else
                                    SymbolName = "SetInLongL"
                            End Select
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Cape symbols are chosen by WaistFit first, then HemlineSweep, then length. With
            ' WaistFit 1, sweep 2 gives flared Med and Long, and sweep 3 gives tapered Med and
            ' Long. Short and elbow, and any other sweep, give the straight set.
            Case 100
                ' WaistFit 1 takes the nested sweep table. Every other WaistFit value goes to the
                ' Case Else table, which uses the St-prefixed names for some lengths.
                Select Case udtStyle.WaistFit
                    Case 1
                        ' Under WaistFit 1, sweep 3 keeps the straight Short and Elbow symbols and
                        ' tries the tapered symbols only for Med and Long.
                        Select Case udtStyle.HemlineSweep
                            Case 3
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' The tapered choice tests iLength rather than
                                        ' SleeveLenOption. Because iLength was copied from
                                        ' SleeveLenOption at the top, length 3 gives
                                        ' CapeBackTaperedMed. CapeBackStraightMed is placed only
                                        ' if iLength no longer equals 3 when this line runs.
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "CapeBackTaperedMed"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "CapeBackStraightMed"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 4
                                        ' The Long case follows the same rule: iLength 4 gives
                                        ' CapeBackTaperedLong, and any other iLength gives
                                        ' CapeBackStraightLong.
                                        Select Case iLength
                                            Case 4
                                                SymbolName = "CapeBackTaperedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "CapeBackStraightLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Sweep 2 under WaistFit 1 flares only the Med and Long capes. Short
                            ' and Elbow still use the straight symbols.
                            Case 2
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackFlaredMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Under WaistFit 1, any sweep other than 2 or 3 uses the four straight
                            ' symbols, one per length.
                            Case Else
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' When WaistFit is not 1, sweep 2 uses the St flared names for Short, Elbow
                    ' and Med. Long reuses CapeBackFlaredLong, the same symbol that WaistFit 1
                    ' with sweep 2 places.
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStFlaredShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStFlaredElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStFlaredMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Other sweeps, including 3, use the St straight names for Short and
                            ' Elbow. Med and Long reuse the unprefixed straight symbols shared
                            ' with the WaistFit 1 table. There is no tapered variant outside
                            ' WaistFit 1.
                            Case Else
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStStraightShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStStraightElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            ' Ruched sleeves are a plain lookup by length, with no seam, armhole or detachable
            ' checks.
            Case 39
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "RuchedShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 4 places one symbol regardless of the length option.
            Case 4
                SymbolName = "BackPetalL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Bell (5), and bishop (26) below, are four-way length lookups. A length outside 1 to
            ' 4 places no style symbol for them.
            Case 5
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BellShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 26
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BishopShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 6, 9 and 16 place a base set-in or flared sleeve for the length, then a split
            ' overlay chosen by armhole. ArmholeType 1 gives the Classic split and 2 the Casual
            ' split. Any other value, including 3, gives no overlay, but the base sleeve is still
            ' placed.
            Case 6, 9, 16
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                            Case Else
                                SymbolName = "SetInShortL"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The overlay follows the base, so two symbols are placed. For example,
                        ' length 1, seam 6 and armhole 2 place FlaredSleeveShortL and then
                        ' CasualSplitShortL.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                            Case Else
                                SymbolName = "SetInElbowL"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                            Case Else
                                SymbolName = "SetInMedL"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                            Case Else
                                SymbolName = "SetInLongL"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 31, 7 and 48 each place a single cap symbol with no dependence on length.
            Case 31
                SymbolName = "ShortCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 48
                SymbolName = "PuffedCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 27 places CapL and then CutOnCapL, whatever the length option.
            Case 27
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 38 pairs CutOnCapL with the short half-circle symbol for every length option,
            ' including Long.
            Case 38
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Puff sleeves are a plain length lookup.
            Case 8
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "PuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Cowl sleeves check the seam type only for Long. Seam 6 at length 4 replaces
            ' CowlLongL with FlaredSleeveLongL, while the shorter cowl lengths ignore the seam.
            Case 10
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CowlShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                            Case Else
                                SymbolName = "CowlLongL"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 11 and 44 branch on armhole first. ArmholeType 1 gets the Classic pleat
            ' overlay, and 2 or 3 get the Casual one. Any other armhole value places nothing at
            ' all, not even the base sleeve, because the base placement sits inside the armhole
            ' cases.
            Case 11, 44
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                    Case Else
                                        SymbolName = "SetInShortL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' The pleat overlay is placed after the base set-in or flared
                                ' sleeve of the same length. For example, length 3 with seam 6
                                ' places FlaredSleeveMedL and then ClassicPleatedMedL.
                                SymbolName = "ClassicPleatedShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                    Case Else
                                        SymbolName = "SetInMedL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                    Case Else
                                        SymbolName = "SetInLongL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "ClassicPleatedLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Unlike the split styles 6, 9 and 16, armhole 3 here is handled the same as
                    ' armhole 2.
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                    Case Else
                                        SymbolName = "SetInShortL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                    Case Else
                                        SymbolName = "SetInMedL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                    Case Else
                                        SymbolName = "SetInLongL"
                                End Select
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "CasualPleatedLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Slit sleeves, and the circle, overarm seam, half-circle and offset styles that
            ' follow, are single-symbol length lookups with no other checks.
            Case 36
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SlitShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 12
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CircleShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 17
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 28
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "HalfCircleShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Juliet (14) and pointed Juliet (35) each place one fixed symbol for every length.
            Case 14
                SymbolName = "JulietL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 35
                SymbolName = "JulietPointedL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 15 places the set-in base for the length without checking the seam type, so
            ' seam 6 still gives SetIn names here.
            Case 15
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' A second lookup on the same length adds the shirred overlay for Med and Long
                ' only. Lengths 1 and 2 get the base symbol alone.
                Select Case udtStyle.SleeveLenOption
                    Case 3
                        SymbolName = "ShirredMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Leg-o-mutton places one symbol regardless of length.
            Case 18
                SymbolName = "LegOMuttonL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Lantern sleeves are a plain length lookup.
            Case 19
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "LanternShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Ruffle (25) and short flange (37) each place one fixed symbol.
            Case 25
                SymbolName = "RuffleL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 37
                SymbolName = "ShortFlangeL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 22 and 23 branch on the style text. "Shoulder Drape" places nothing here, and
            ' the same text also skips the right-side call at the end. Such a style therefore gets
            ' only the gusset, if one applies, and the cuff step.
            Case 22, 23
                Select Case udtStyleText.UStyle
                    Case "Shoulder Drape"
                    Case "Shrug"
                        ' A detachable shrug places SetInConvertibleBack for every length. The
                        ' other convertible tables have symbols only for Med and Long.
                        If udtStyle.SleeveDetachable Then
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "SetInShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Every other text takes the kimono symbols. ShoulderPlacket adds a matching
                    ' Sp overlay after each base symbol.
                    Case Else
                        If udtStyle.SleeveDetachable Then
                            ' Detachable kimono sleeves have symbols only for lengths 3 and 4.
                            ' Lengths 1 and 2 place nothing here, placket or not.
                            Select Case udtStyle.SleeveLenOption
                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket Then
                                        SymbolName = "SpKimonoConvertibleMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case 4
                                    SymbolName = "KimonoConvertibleBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket Then
                                        SymbolName = "SpKimonoConvertibleBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        Else
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "KimonoShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The placket overlay comes from a second lookup on the same length.
                            ' The cases are listed Long first, which has no effect because exactly
                            ' one value matches.
                            If udtStyle.ShoulderPlacket Then
                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SpMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SpElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SpShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select
            ' Style 24 looks up by length only. These symbol names carry no L suffix.
            Case 24
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "PeasantShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 29 places the set-in base and then a flange overlay of the same length.
            Case 29
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 30 always uses flared symbols. Med and Long add a FitFlare overlay, and
            ' SleeveHemShape 3 adds gathers on top. Length 4 with hem shape 3 places three
            ' symbols: FlaredSleeveLongL, FitFlareLongL and FitGathersLongL. Short and elbow place
            ' only the flared base.
            Case 30
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Styles 32 and 33 run identical code. Both place the long set-in base whatever
            ' SleeveLenOption says, then a two-piece overlay for armhole 1 or 2 only. Armhole 3
            ' gets the base alone.
            Case 32
                SymbolName = "SetInLongL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 33
                SymbolName = "SetInLongL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Gored sleeves place one symbol chosen by armhole family and length. Armholes 2 and 3
            ' share the Casual set, and any other armhole value places nothing.
            Case 34
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 41
                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' The right facing is left out only when the style text is exactly "One Shoulder",
                ' and the left facing below is placed for every text. The same text also skips the
                ' right-side call at the end.
                If udtStyleText.UStyle <> "One Shoulder" Then
                    SymbolName = "OffShoulderSleeveFacingR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                SymbolName = "OffShoulderSleeveFacingL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The knit body uses the same seam 6 flared-or-plain choice by iLength as style
                ' 2's cut-out variant.
                If udtStyle.SleeveSeam = 6 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderFlaredKnitShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderFlaredKnitElbowL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderFlaredKnitMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderFlaredKnitLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    Select Case iLength
                        Case 1
                            SymbolName = "OffShoulderKnitShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OffShoulderKnitElbowL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OffShoulderKnitMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OffShoulderKnitLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Styles 40, 42, 45 and 46 have empty bodies. They place no style symbols and behave
            ' like any unlisted code.
            Case 40
            Case 42
            Case 45
            Case 46

        End Select

        ' The right-side routine runs only when the style text is none of the three listed and the
        ' sleeve is not detachable. For example, a non-detachable sleeve with the text "Shrug"
        ' calls it, while any detachable sleeve, or a "Peasant" text, does not.
        Select Case udtStyleText.UStyle
            Case "One Shoulder", "Shoulder Drape", "Peasant"
            Case Else
                If Not udtStyle.SleeveDetachable Then Call GetSleeveRightBackDrawing()
        End Select

        ' The cuff step always runs last, after every branch above, including the empty and
        ' unlisted sleeve styles and detachable sleeves.
        GetSleeveCuffBackDrawing()

    End Sub

End Module
