Imports PLUSManaged

Partial Module modDrawingsBack
    ''' <summary>
    ''' Places the back-view sleeve symbols for the current style: the first side, then the second
    ''' side for styles that show one. Every symbol goes to the same point dpP0, so side, length and
    ''' detail are carried entirely by the symbol name.
    ''' </summary>
    Private Sub GetSleeveCuffBackDrawing()

        ' iLength drives every length-dependent symbol below. Each nested Select handles only 1 to
        ' 4, so any other value draws none of those symbols. The length-independent ones (the
        ' first side's wrist and elbow darts, and the wing-tip hem on both sides) are still drawn.
        iLength = udtStyle.SleeveLenOption
        ' sSleeveLength is read only by the cuff 24 branch to build names; every other branch
        ' tests iLength and uses literal names. A value outside 1 to 4 leaves sSleeveLength
        ' unassigned here.
        Select Case iLength
            ' The four words set here are the same length parts that the literal names further
            ' down spell out. Length 1 therefore pairs "Short" here with names such as
            ' "PlacketShortL" and "GathersShortL" below. Changing a word here alters only the
            ' names built by concatenation, not the literal ones.
            Case 1
                sSleeveLength = "Short"
            ' Length 2 is spelled "Elbow", not as a number. A one-piece sleeve at elbow length
            ' therefore gets "GathersElbowR", "BindingCuffElbowR" and "StraightHemElbowR" on the
            ' side that is always drawn.
            Case 2
                sSleeveLength = "Elbow"
            ' Length 3 is spelled "Med" in every name family in this method. The only exception is
            ' the second-side darts, which use "ThreeQtr" at length 3 and do not read this
            ' variable.
            Case 3
                sSleeveLength = "Med"
            ' "Long" at length 4 is also the word that the first-side darts use at every length.
            ' "WristDartLongL" is therefore drawn for a short sleeve as well as a long one.
            Case 4
                sSleeveLength = "Long"
        End Select

        ' Cuff 24 is handled before anything else and leaves the method. A one-piece cuff
        ' therefore never gets darts, plackets, hem-shape symbols or any of the other cuff
        ' symbols.
        Select Case udtStyle.SleeveCuff
            ' This Case comes first, so a one-piece sleeve never reads SleeveSeam, SleevePlacket,
            ' either hem-shape field or the sleeve-style exclusion list. For example, a one-piece
            ' sleeve whose numeric hem shape is 6 still gets the "StraightHem" names and no
            ' "PointedHem" symbol. Sleeve style 30 also gets its gathers here.
            Case 24  ' one piece
                ' Names are built by concatenation here. Length 2 gives "Gathers" & "Elbow" & "R"
                ' = "GathersElbowR", matching the literal names used in the later branches.
                SymbolName = "Gathers" & sSleeveLength & "R"
                ' SymbolName is not declared in this method and is overwritten before each call.
                ' Every placement call therefore has to follow directly after the assignment it
                ' depends on. Every call in the method passes the same point dpP0, so only the
                ' name varies between calls.
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' In this branch the R side is always drawn and the L side is conditional, the
                ' reverse of the main path below.
                SymbolName = "BindingCuff" & sSleeveLength & "R"
                ' The one-piece binding uses the same "BindingCuff" family as cuff code 21 in the
                ' main path. At length 4 this line yields "BindingCuffLongR", the exact name that
                ' code 21 draws on the second side.
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' On this R side the straight hem is drawn with no condition. None of the seam,
                ' cuff or sleeve-style tests that suppress the straight hem in the main path are
                ' applied here.
                SymbolName = "StraightHem" & sSleeveLength & "R"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The L side is skipped for one-shoulder styles and detachable sleeves. This test
                ' is narrower than the one for the second side at the end, which also skips
                ' "Shoulder Drape" and "Peasant".
                If Not udtStyleText.UStyle = "One Shoulder" And udtStyle.SleeveDetachable = False Then
                    ' The L side repeats the R sequence with only the suffix changed: gathers,
                    ' then binding, then straight hem. For a one-shoulder style at length 1, only
                    ' "GathersShortR", "BindingCuffShortR" and "StraightHemShortR" are drawn.
                    SymbolName = "Gathers" & sSleeveLength & "L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Like the R binding, this is drawn for every one-piece sleeve that passes the
                    ' side test above. It does not depend on the hem text or the sleeve style.
                    SymbolName = "BindingCuff" & sSleeveLength & "L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' This is the last symbol of the one-piece path. Because the method returns
                    ' right after the End If, the side test decides between three and six
                    ' placement calls in total.
                    SymbolName = "StraightHem" & sSleeveLength & "L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End If
                ' Leaving here also skips the second-side block at the end, which is why both
                ' sides are drawn inside this branch.
                Exit Sub

        End Select

        ' First-side darts. The wrist dart (4) uses the long symbol at every length. The elbow
        ' dart (5) uses the off-shoulder symbol for sleeve styles 41 and 100 and the long symbol
        ' otherwise, also at every length.
        Select Case udtStyle.SleeveSeam
            ' SleeveSeam is read here, in the second-side darts, and in both straight-hem tests,
            ' where seam 6 suppresses the hem. Seam values other than 4 and 5 draw no dart on
            ' either side.
            Case 4  ' Wrist Dart
                ' For seam 4 the first side draws this single name whatever the length. Traced
                ' through: at length 3 it pairs with "WristDartThreeQtrR" on the second side, at
                ' length 4 with "WristDartLongR", and at lengths 1 and 2 with nothing.
                SymbolName = "WristDartLongL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' The elbow dart is the only dart that also depends on SleeveStyle. That field is read
            ' again later for the straight-hem exclusion list and for the style-30 gathers test.
            Case 5  ' Elbow Dart
                Select Case udtStyle.SleeveStyle
                    ' Style 100 is also in the straight-hem exclusion list below. An elbow-dart
                    ' sleeve in style 100 therefore gets the off-shoulder dart but no straight
                    ' hem. Style 41 is not in that list, so it can get both.
                    Case 41, 100
                        SymbolName = "OffShoulderElbowDartL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Every other sleeve style, including 0, falls to the long elbow dart. The
                    ' choice does not depend on length on this side.
                    Case Else
                        SymbolName = "ElbowDartLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select

        ' Plackets are chosen from the text field, not a numeric code. Only "Tailored" and "Bias
        ' Bound" draw anything; any other text draws no placket.
        Select Case udtStyleText.SleevePlacket
            ' The placket is chosen independently of the hem shape and the cuff. A "Tailored"
            ' placket is therefore drawn next to a pointed hem, a godet or a cuffless sleeve
            ' alike.
            Case "Tailored"
                ' Worked example: "Tailored" at length 2 draws "PlacketElbowL". At length 5 no
                ' inner Case matches, so no placket is drawn even though the text matched.
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Bias-bound plackets use the same length words with a "Bias" prefix. Length 3 gives
            ' "BiasPlacketMedL", where "Tailored" gives "PlacketMedL".
            Case "Bias Bound"
                ' At most one placket family is drawn per side, because the placket text can match
                ' only one of the two Cases.
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BiasPlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BiasPlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BiasPlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

        ' The numeric hem shape decides between a single hem symbol (8, 6, 7) and the Case Else
        ' path. Only the Case Else path goes on to draw the straight hem, the no-cuff mark,
        ' gathers or pleats, and the cuff. A wing-tip, pointed or godet hem therefore never gets a
        ' cuff symbol.
        Select Case udtStyle.SleeveHemShape
            ' The wing-tip symbol has no length variant and is drawn whatever iLength is.
            Case 8 ' Wing Tip
                ' Worked example: hem shape 8 with cuff 1 at length 4 draws "WingTipHemBackL" and
                ' no "BarrelCuffBackLongL". The cuff Select sits inside Case Else and is never
                ' reached.
                SymbolName = "WingTipHemBackL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' A pointed hem (6) replaces the straight hem entirely on this side. The seam-6 test
            ' further down reads SleeveSeam, a different field, so a seam value of 6 has no
            ' bearing on this Case.
            Case 6 ' Pointed 
                ' Length 1 gives "PointedHemShortL". A length outside 1 to 4 leaves this side with
                ' no hem symbol at all, because Case Else, which holds the straight hem, is not
                ' entered.
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PointedHemElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PointedHemMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PointedHemLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Godet names begin with "SleeveGodet" rather than following the "...Hem..." pattern
            ' of the pointed and straight hems.
            Case 7  ' Godet
                ' As with the pointed hem, length 4 yields "SleeveGodetLongL", and whatever cuff
                ' SleeveCuff selects is not drawn on this side.
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SleeveGodetElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SleeveGodetMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SleeveGodetLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Case Else covers every numeric hem shape other than 6, 7 and 8, including 0.
            ' Ordinary sleeves take this path, and here the hem text, not the numeric shape,
            ' decides gathers or pleats.
            Case Else
                ' These sleeve styles get no straight hem and no no-cuff mark. Gathers, pleats and
                ' cuffs below are still drawn for them, because those Selects sit outside this
                ' one.
                Select Case udtStyle.SleeveStyle
                    ' Style 30 appears in this list and is also barred from gathers below. With
                    ' "Gathered" text it therefore gets neither straight hem nor gathers, though
                    ' its pleats and cuff can still be drawn.
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 38, 43, 48, 100
                        ' do nothing for baby doll tops, off shoulder styles
                        ' single and double ruffle drawing is top edge shape drawing and pieces flat drawings
                    Case Else
                        ' Seam 6 and cuffs 7, 11, 22 and 23 leave off the straight hem and the
                        ' no-cuff mark. Those cuffs still get their own symbols in the cuff Select
                        ' below.
                        If Not (udtStyle.SleeveSeam = 6 Or udtStyle.SleeveCuff = 11 Or udtStyle.SleeveCuff = 22 Or udtStyle.SleeveCuff = 7 Or udtStyle.SleeveCuff = 23) Then
                            ' This is reached only when the sleeve style is not listed above and
                            ' neither seam 6 nor cuffs 7, 11, 22 or 23 apply. For example, cuff 1
                            ' at length 2 draws "StraightHemElbowL" here and
                            ' "BarrelCuffBackElbowL" later in the cuff Select.
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "StraightHemElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "StraightHemMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "StraightHemLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' The no-cuff mark needs cuff 0, and it is reached only after the
                            ' straight hem was drawn. A skipped sleeve style or seam 6 suppresses
                            ' it as well. The cuff Select below has no case for 0, so this mark is
                            ' all a cuffless sleeve gets.
                            If udtStyle.SleeveCuff = 0 Then
                                ' iLength is tested a second time here. With cuff 0 at length 1
                                ' this adds "NoCuffShortL" right after "StraightHemShortL", and
                                ' nothing further is drawn for the cuff.
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "NoCuffElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "NoCuffMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "NoCuffLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If

                End Select

                ' Gathers
                Select Case udtStyleText.SleeveHemShape
                    ' Gathers and pleats come from the text hem shape, which is read in addition
                    ' to the numeric one. This Select is reached only when the numeric shape fell
                    ' into Case Else, so a pointed, godet or wing-tip hem never gets gathers or
                    ' pleats.
                    Case "Gathered"
                        ' Sleeve style 30 gets no gathers symbol even when the hem text is
                        ' "Gathered". Pleats are not affected by this test.
                        If Not udtStyle.SleeveStyle = 30 Then ' circular skirt  
                            ' A "Gathered" hem at length 3 draws "GathersMedL". These are the same
                            ' names the one-piece branch builds by concatenation, where the
                            ' gathers are drawn with both suffixes regardless of sleeve style.
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "GathersElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "GathersMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "GathersLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                    ' "Pleated" hem text draws the "PleatedHem" family, which is separate from the
                    ' "PleatedCuff" family of cuff code 18. With both set at length 4,
                    ' "PleatedHemLongL" is placed first and "PleatedCuffLongL" after it.
                    Case "Pleated"
                        ' Any hem text other than the two matched here draws neither gathers nor
                        ' pleats. The cuff Select below still runs.
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "PleatedHemElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "PleatedHemMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "PleatedHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

                ' Cuff symbols by numeric cuff code. Cuff 24 never reaches here because of the
                ' early exit. Code 0, and any code not listed, draws no cuff symbol.
                Select Case udtStyle.SleeveCuff
                    ' Cuff 23 still draws its own symbol here, even though it suppressed the
                    ' straight hem above.
                    Case 23
                        ' Cuff 23 at length 1 draws "FacedZipperCuffBackShortL" with no straight
                        ' hem before it, because 23 is in the first-side exclusion test above.
                        Select Case iLength
                            Case 1
                                SymbolName = "FacedZipperCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FacedZipperCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "FacedZipperCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "FacedZipperCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Binding cuff 21 is not in the straight-hem exclusion. At length 2, provided
                    ' the sleeve style and seam allow the hem, both "StraightHemElbowL" and
                    ' "BindingCuffElbowL" are drawn.
                    Case 21  ' binding
                        Select Case iLength
                            Case 1
                                SymbolName = "BindingCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BindingCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BindingCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BindingCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Codes 1 and 15 are both commented as barrel but use different symbol sets: 1
                    ' uses the "BarrelCuffBack" names and 15 the "BarrelCuff" names. The same
                    ' split holds on the second side.
                    Case 1 ' barrel
                        ' Code 1 inserts "Back" after "BarrelCuff". Length 3 gives
                        ' "BarrelCuffBackMedL", whereas code 15 at length 3 gives
                        ' "BarrelCuffMedL".
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BarrelCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BarrelCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BarrelCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Shirt cuffs share the "Back" naming with codes 1 and 23. None of the other
                    ' cuff families in this Select carry "Back" in their names.
                    Case 19 'shirt
                        Select Case iLength
                            Case 1
                                SymbolName = "ShirtCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "ShirtCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ShirtCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "ShirtCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Every Case in this Select tests a distinct code, so the order of the Cases
                    ' does not change what is drawn. Angled cuff 12 at length 4 gives
                    ' "AngledCuffLongL".
                    Case 12 'angled
                        Select Case iLength
                            Case 1
                                SymbolName = "AngledCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "AngledCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "AngledCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "AngledCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Cuff code 13 and sleeve style 13 are separate fields. A sleeve with style 13
                    ' and cuff 13 gets a "TabCuff" symbol but no straight hem, because style 13 is
                    ' in the exclusion list.
                    Case 13 'tab
                        Select Case iLength
                            Case 1
                                SymbolName = "TabCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TabCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TabCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TabCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' French cuff 2 and mock French cuff 14 are separate families. Code 2 at
                    ' length 1 draws "FrenchCuffShortL".
                    Case 2 'french
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "FrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "FrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Mock French uses the "MockFrenchCuff" prefix, so code 14 draws only
                    ' "MockFrenchCuff" names and none of the plain "FrenchCuff" ones.
                    Case 14 'mock french
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "MockFrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "MockFrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "MockFrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Knit cuff 3 is distinct from ribbed cuff 8, which uses the "RibCuff" names
                    ' further down. At length 4 this case gives "KnitCuffLongL".
                    Case 3 'knit
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "KnitCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "KnitCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "KnitCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Cuff 4 and seam 4 are read from different fields. A sleeve with both draws
                    ' "WristDartLongL" from the dart Select and, at length 2, "WesternCuffElbowL"
                    ' here.
                    Case 4 'western
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "WesternCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "WesternCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "WesternCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Flounce cuff 5 at length 3 gives "FlounceCuffMedL". As with every cuff here,
                    ' no symbol is drawn when iLength is outside 1 to 4.
                    Case 5 'flounce
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FlounceCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "FlounceCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "FlounceCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Offset cuff 6 is not seam 6. Only the seam value suppresses the straight
                    ' hem, so cuff 6 can draw its own symbol after a straight hem.
                    Case 6 'offset
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "OffsetCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "OffsetCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "OffsetCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Roll-up cuff 7 is one of the codes that suppress the straight hem and the
                    ' no-cuff mark. At length 2, "RollUpCuffElbowL" is the only hem-end symbol on
                    ' this side, apart from any gathers or pleats.
                    Case 7 ' roll up
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "RollUpCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "RollUpCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "RollUpCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Wing cuff 9 is a cuff code. It is unrelated to wing-tip hem shape 8, which
                    ' never reaches this Select.
                    Case 9 ' wing
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "WingCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "WingCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "WingCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Handkerchief cuff 10 does not suppress the straight hem. At length 1,
                    ' "StraightHemShortL" is followed by "HandkerchiefCuffShortL".
                    Case 10 'handkerchief
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "HandkerchiefCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "HandkerchiefCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "HandkerchiefCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Codes 11 and 22 share the stand-out symbols.
                    Case 11, 22 'stand out
                        ' Both codes draw the same symbol and both suppress the straight hem and
                        ' the no-cuff mark. When the other fields are equal, codes 11 and 22
                        ' produce identical output on this side.
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "StandOutCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "StandOutCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "StandOutCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Code 15 uses the plain "BarrelCuff" names. At length 2 it gives
                    ' "BarrelCuffElbowL", where code 1 gives "BarrelCuffBackElbowL".
                    Case 15  ' barrel
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BarrelCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BarrelCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BarrelCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Ribbed cuff 8 uses the shortened "RibCuff" prefix, for example "RibCuffMedL"
                    ' at length 3.
                    Case 8 ' ribbed
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "RibCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "RibCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "RibCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Ruffle cuff 16 is drawn independently of the hem-text gathers. "Gathered"
                    ' text with cuff 16 at length 4 places "GathersLongL" first and then
                    ' "RuffleCuffLongL".
                    Case 16 ' ruffle
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "RuffleCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "RuffleCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "RuffleCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Code 18 draws the "PleatedCuff" names, for example "PleatedCuffShortL" at
                    ' length 1, whether or not the hem text is "Pleated".
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "PleatedCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "PleatedCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "PleatedCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Tie cuff 17 is the last Case. Codes 1 through 23 except 20 have a Case here,
                    ' so cuff 20 leaves this side with no cuff symbol.
                    Case 17 ' tie
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TieCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TieCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TieCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select
        End Select

        ' Second side. "One Shoulder", "Shoulder Drape" and "Peasant" draw nothing more. Every
        ' other style also needs a non-detachable sleeve to get this side.
        Select Case udtStyleText.UStyle
            ' An empty Case is enough to skip these styles; for them the first side is the only
            ' one drawn.
            Case "One Shoulder", "Shoulder Drape", "Peasant"
            ' The second side re-reads the same style fields as the first. Both sides are driven
            ' by one set of settings and differ only in their suffix and in the dart and
            ' straight-hem rules.
            Case Else
                ' Detachable sleeves draw only the first side.
                If Not udtStyleText.UStyle = "One Shoulder" And udtStyle.SleeveDetachable = False Then

                    ' Second-side darts differ from the first side. Only lengths 3 and 4 get a
                    ' dart, with "ThreeQtr" symbols at length 3. The off-shoulder elbow dart for
                    ' styles 41 and 100 applies only at length 4.
                    Select Case udtStyle.SleeveSeam
                        ' Seam 4 at lengths 1 and 2 draws a wrist dart on the first side only,
                        ' because this inner Select has no Case for those lengths.
                        Case 4  ' Wrist Dart
                            Select Case iLength
                                Case 3
                                    SymbolName = "WristDartThreeQtrR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ' At length 4 both sides use the "Long" wrist dart, so the pair
                                ' drawn is "WristDartLongL" and "WristDartLongR".
                                Case 4
                                    SymbolName = "WristDartLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Style 41 or 100 at length 3 pairs "OffShoulderElbowDartL" with
                        ' "ElbowDartThreeQtrR", because the style test on this side sits only
                        ' under length 4.
                        Case 5  ' Elbow Dart
                            Select Case iLength
                                Case 3
                                    SymbolName = "ElbowDartThreeQtrR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    ' This is the same style split as the first side, but it is
                                    ' reached only at length 4. At length 4 the two sides
                                    ' therefore match, for example "ElbowDartLongL" with
                                    ' "ElbowDartLongR".
                                    Select Case udtStyle.SleeveStyle
                                        Case 41, 100
                                            SymbolName = "OffShoulderElbowDartR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "ElbowDartLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                            End Select

                    End Select

                    ' Same placket rule as the first side: only "Tailored" and "Bias Bound" draw,
                    ' with R-suffixed symbols.
                    Select Case udtStyleText.SleevePlacket
                        ' The second-side placket repeats the first-side choice. A "Tailored"
                        ' sleeve at length 1 carries both "PlacketShortL" and "PlacketShortR".
                        Case "Tailored"
                            Select Case iLength
                                Case 1
                                    SymbolName = "PlacketShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "PlacketElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "PlacketMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "PlacketLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' "Bias Bound" at length 4 gives "BiasPlacketLongR", matching
                        ' "BiasPlacketLongL" from the first side.
                        Case "Bias Bound"
                            Select Case iLength
                                Case 1
                                    SymbolName = "BiasPlacketShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "BiasPlacketElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "BiasPlacketMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "BiasPlacketLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                    ' Same split as the first side. Cuffs, gathers and pleats on this side are
                    ' drawn only when the numeric hem shape is not 6, 7 or 8.
                    Select Case udtStyle.SleeveHemShape
                        ' Drawn at every length, as on the first side.
                        Case 8 ' wing tip
                            ' A wing tip on this side draws "WingTipHemBackR" and, as on the first
                            ' side, no straight hem, no gathers or pleats, and no cuff.
                            SymbolName = "WingTipHemBackR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Godet and pointed appear here in the opposite order from the first side.
                        ' The values are distinct, so the order changes nothing.
                        Case 7  ' Godet
                            Select Case iLength
                                Case 1
                                    SymbolName = "SleeveGodetShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "SleeveGodetElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "SleeveGodetMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "SleeveGodetLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' A pointed hem at length 2 gives "PointedHemElbowR", the counterpart of
                        ' "PointedHemElbowL" on the first side.
                        Case 6 ' pointed
                            Select Case iLength
                                Case 1
                                    SymbolName = "PointedHemShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "PointedHemElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "PointedHemMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "PointedHemLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' This takes the same hem-shape split as the first side. For a given
                        ' sleeve, both sides either reach their cuff Select or both skip it.
                        Case Else
                            ' Same sleeve-style list as the first side. Keeping both lists equal
                            ' keeps the two sides' hems consistent.
                            Select Case udtStyle.SleeveStyle
                                Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 38, 43, 48, 100
                                    ' do nothing for baby doll tops, off shoulder styles
                                    ' single and double ruffle drawing is top edge shape drawing and pieces flat drawings
                                Case Else
                                    ' When this test fails, neither the straight hem nor the
                                    ' no-cuff mark is drawn for this side. The cuff symbol below
                                    ' is drawn regardless.
                                    If Not (udtStyle.SleeveSeam = 6 Or udtStyle.SleeveCuff = 11 Or udtStyle.SleeveCuff = 22 Or udtStyle.SleeveCuff = 7) And Not udtStyleText.UStyle = "Shoulder Drape" And Not udtStyle.SleeveCuff = 23 Then
                                        ' Cuff 23 is tested outside the parentheses here, but the
                                        ' combined test excludes the same cuffs as on the first
                                        ' side. Traced: cuff 21 at length 3 draws
                                        ' "StraightHemMedR" here and then "BindingCuffMedR" in the
                                        ' cuff Select.
                                        Select Case iLength
                                            Case 1
                                                SymbolName = "StraightHemShortR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2
                                                SymbolName = "StraightHemElbowR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3
                                                SymbolName = "StraightHemMedR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 4
                                                SymbolName = "StraightHemLongR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' Cuff 0 draws only this mark; the cuff Select below has
                                        ' no case for 0.
                                        If udtStyle.SleeveCuff = 0 Then
                                            ' Cuff 0 at length 4 adds "NoCuffLongR", matching
                                            ' "NoCuffLongL" on the first side, and the cuff Select
                                            ' below draws nothing for 0.
                                            Select Case iLength
                                                Case 1
                                                    SymbolName = "NoCuffShortR"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                Case 2
                                                    SymbolName = "NoCuffElbowR"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                Case 3
                                                    SymbolName = "NoCuffMedR"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                Case 4
                                                    SymbolName = "NoCuffLongR"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        End If
                                    End If

                            End Select

                            ' Gathers
                            Select Case udtStyleText.SleeveHemShape
                                ' The hem text is read again for this side. "Gathered" at length 3
                                ' draws "GathersMedR" unless the sleeve style is 30.
                                Case "Gathered"
                                    ' As on the first side, style 30 gets no gathers symbol.
                                    If Not udtStyle.SleeveStyle = 30 Then ' circular skirt 
                                        Select Case iLength
                                            Case 1
                                                SymbolName = "GathersShortR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2
                                                SymbolName = "GathersElbowR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3
                                                SymbolName = "GathersMedR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 4
                                                SymbolName = "GathersLongR"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    End If

                                ' "Pleated" at length 1 draws "PleatedHemShortR". As on the first
                                ' side, style 30 is not excluded from pleats.
                                Case "Pleated"
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "PleatedHemShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "PleatedHemElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "PleatedHemMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "PleatedHemLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select

                            ' Each code here maps to the same symbol family as in the first-side
                            ' cuff Select, with an R suffix instead of L. A cuff added to one list
                            ' needs the matching case in the other.
                            Select Case udtStyle.SleeveCuff
                                ' Cuff 23 at length 2 gives "FacedZipperCuffBackElbowR", with no
                                ' straight hem drawn before it on this side.
                                Case 23 ' faced zipper
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "FacedZipperCuffBackShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "FacedZipperCuffBackElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "FacedZipperCuffBackMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "FacedZipperCuffBackLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Code 21 at length 4 gives "BindingCuffLongR". This is the same
                                ' name the one-piece branch builds for cuff 24 at length 4, so the
                                ' two codes share this R symbol.
                                Case 21 'binding cuff
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "BindingCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "BindingCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "BindingCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "BindingCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Code 1 uses the "Back" barrel symbols and code 15 the plain
                                ' "BarrelCuff" set, as on the first side.
                                Case 1 ' barrel
                                    ' Code 1 at length 1 gives "BarrelCuffBackShortR", keeping the
                                    ' "Back" naming that separates it from code 15.
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "BarrelCuffBackShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "BarrelCuffBackElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "BarrelCuffBackMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "BarrelCuffBackLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Shirt cuff 19 at length 3 gives "ShirtCuffBackMedR", with the
                                ' same "Back" naming as on the first side.
                                Case 19 'shirt
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "ShirtCuffBackShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "ShirtCuffBackElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "ShirtCuffBackMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "ShirtCuffBackLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' Angled cuff 12 at length 2 gives "AngledCuffElbowR". It does not
                                ' suppress the straight hem, so "StraightHemElbowR" precedes it
                                ' when the style and seam allow.
                                Case 12 'angled
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "AngledCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "AngledCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "AngledCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "AngledCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Tab cuff 13 at length 4 gives "TabCuffLongR", pairing with
                                ' "TabCuffLongL" from the first side.
                                Case 13 'tab
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "TabCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "TabCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "TabCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "TabCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' French cuff 2 at length 1 gives "FrenchCuffShortR". Mock French
                                ' is handled separately under code 14.
                                Case 2 'french
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "FrenchCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "FrenchCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "FrenchCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "FrenchCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Mock French cuff 14 at length 3 gives "MockFrenchCuffMedR".
                                Case 14 'mock french
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "MockFrenchCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "MockFrenchCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "MockFrenchCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "MockFrenchCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Knit cuff 3 at length 2 gives "KnitCuffElbowR", distinct from
                                ' the "RibCuff" names of code 8.
                                Case 3 'knit
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "KnitCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "KnitCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "KnitCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "KnitCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Western cuff 4 at length 4 gives "WesternCuffLongR", drawn
                                ' whether or not seam 4 also placed a wrist dart on this side.
                                Case 4 'western
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "WesternCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "WesternCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "WesternCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "WesternCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Flounce cuff 5 at length 1 gives "FlounceCuffShortR".
                                Case 5 'flounce
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "FlounceCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "FlounceCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "FlounceCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "FlounceCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Offset cuff 6 at length 3 gives "OffsetCuffMedR". Only seam 6,
                                ' not cuff 6, removes the straight hem.
                                Case 6 'offset
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "OffsetCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "OffsetCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "OffsetCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "OffsetCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Roll-up cuff 7 also suppresses the straight hem on this side, so
                                ' at length 4 "RollUpCuffLongR" is drawn without
                                ' "StraightHemLongR".
                                Case 7 'roll up
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RollUpCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "RollUpCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "RollUpCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "RollUpCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' Wing cuff 9 at length 2 gives "WingCuffElbowR". It is reached
                                ' only when the numeric hem shape is not the wing tip (8).
                                Case 9 'wing
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "WingCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "WingCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "WingCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "WingCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' Handkerchief cuff 10 at length 3 gives "HandkerchiefCuffMedR".
                                Case 10 'handkerchief
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "HandkerchiefCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "HandkerchiefCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "HandkerchiefCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "HandkerchiefCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                                ' Codes 11 and 22 share the stand-out symbols here too.
                                Case 11, 22 'stand out
                                    ' Codes 11 and 22 again give identical output. At length 1
                                    ' both draw "StandOutCuffShortR" with no straight hem.
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "StandOutCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "StandOutCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "StandOutCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "StandOutCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Code 15 at length 4 gives "BarrelCuffLongR", where code 1 gives
                                ' "BarrelCuffBackLongR".
                                Case 15  'barrel
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "BarrelCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "BarrelCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "BarrelCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "BarrelCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Ribbed cuff 8 at length 1 gives "RibCuffShortR".
                                Case 8 'ribbed
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RibCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "RibCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "RibCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "RibCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Code 16 has no label here but draws the same "RuffleCuff" family
                                ' as on the first side, for example "RuffleCuffMedR" at length 3.
                                Case 16
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "RuffleCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "RuffleCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "RuffleCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "RuffleCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                ' Code 18 draws "PleatedCuff" names. With "Pleated" hem text at
                                ' length 2, "PleatedHemElbowR" is placed first and
                                ' "PleatedCuffElbowR" after it.
                                Case 18
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "PleatedCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "PleatedCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "PleatedCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            SymbolName = "PleatedCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                                ' Tie cuff 17 is the last Case. As on the first side, cuff 0 and
                                ' cuff 20 reach this Select but draw no cuff symbol.
                                Case 17
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "TieCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2
                                            SymbolName = "TieCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "TieCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 4
                                            ' This is the final placement on the second side.
                                            ' After it, control leaves every Select and the method
                                            ' ends without drawing anything further.
                                            SymbolName = "TieCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select
                    End Select

                End If


        End Select

    End Sub
End Module
