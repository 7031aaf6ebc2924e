' Builds the cutting-count lines for a garment's body pieces by appending one bullet item per
' pattern piece to the caller's text. The pieces and counts come from shared style state.
' udtStyleText.UStyle picks a fixed list for each named style. Any other style name falls to a
' general path that combines front neckline, front darts, upper closure, back neckline, back
' closure, back darts and train settings. The sub calls SetBulletListCounter, appends the body
' items, closes them with CreateBulletList, and then passes the same string to the sleeve, collar,
' pocket and hemline routines in that order.
Partial Module modGSPMBNumToCut

    ''' <summary>
    ''' sBodyText is passed ByRef and every call below reads and extends it, so the caller gets the
    ''' grown text back. udtStyle and udtStyleText must already be filled before this is called,
    ''' because every branch reads them.
    ''' </summary>
    Friend Sub GetPMBSheathsNumToCut(ByRef sBodyText As String)

        ' Runs once, before the first AppendBulletItemArrow. CreateBulletList is called once,
        ' after the last body item.
        Call SetBulletListCounter(sColSpan, sBodyText)

        ' *************************************************************************************************
        ' 2a. The front pieces of the base
        ' *************************************************************************************************
        Select Case udtStyleText.UStyle

            ' Fixed list with no closure test. Collar and sleeves are listed here, and
            ' GetSleevesNumToCut and GetCollarsNumToCut still run afterwards.
            Case "Kimono Robe"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

                Call AppendBulletItemArrow("red", "Collar: Cut 4; Cut 2 interfacing", sBodyText)

                Call AppendBulletItemArrow("green", "Sleeves: Cut 4", sBodyText)
                Call AppendBulletItemArrow("blue", "Sash: Cut rectangle to desired length and width", sBodyText)

            ' The back count follows the closure test used throughout this sub. BClosure of Back,
            ' NA, Sides, Pullover or DNA splits the back into two pieces, and any other value
            ' gives one back cut on the fold.
            Case "Wrap Dress"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select
                Call AppendBulletItemArrow("blue", "Belt: Cut 2 or Cut 2 Optional Ties", sBodyText)

            ' The front is a single piece not cut on the fold, plus an upper front. Only the back
            ' depends on the closure.
            Case "Asian"
                Call AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select

            ' The yoke back follows the same closure test as the back, so both are split or both
            ' are on the fold.
            Case "Yoked"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Call AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Call AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                End Select

            ' Both style names share this list, and all four pieces are cut on the fold whatever
            ' the closure.
            Case "Empire Sundress", "Empire Peasant"
                Call AppendBulletItemArrow("blue", "Bodice Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Bodice Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)

            Case "Inset Yoke"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select

            Case "Belted"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select

            Case "Pleated"
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select

            ' No closure test is made here. The lining pieces are optional, and straps are added
            ' later by the style list after the main Select.
            Case "Bias Cut Slip"
                Call AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Upper Front: Cut 2; Cut 2 Lining: optional", sBodyText)
                Call AppendBulletItemArrow("blue", "Upper Back: Cut 2; Cut 2 Lining: optional", sBodyText)

            Case "Camisole"
                Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Lace Panel: Cut 2", sBodyText)

            ' BClosure is compared with the literal 0 here, not with the closure list. Only a
            ' value of 0 gives a back on the fold, and every other value gives two backs.
            Case "Criss Cross" '#1760
                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        Call AppendBulletItemArrow("blue", "Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        Call AppendBulletItemArrow("blue", "Back:  Cut 2", sBodyText)
                End Select
            Case "One Shoulder" '#1760
                Call AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                Call AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)
            ' General path: front pieces, side fronts, back, side backs, then the Sundress
            ' side-back lining. Each part comes from a separate Select, so the counts combine.
            Case Else
                '#655 1/13/12
                'rewrote code to add to clarify instructions. 
                Select Case udtStyle.FNeckline
                    ' These two necklines give a single front that is not on the fold. They are
                    ' checked before darts or closure.
                    Case NecklineType.ScoopNeck, NecklineType.SweetheartNeck '"4-2-1-1-2-noUpFrm"
                        Call AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    ' These raw FNeckline values always give two fronts, and the dart and closure
                    ' tests are skipped.
                    Case 9, 10, 15, 18, 29, 40, 43, 45, 46, 50, 51, 56, 59 '"4-2-2-2-noBandeauNk"
                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)  'added 7/9/2012
                    Case Else
                        ' Reached only when the neckline matched neither case above. NoNotches
                        ' front darts force two fronts; otherwise the upper closure decides.
                        Select Case udtStyle.FDarts
                            Case DartType.NoNotches
                                Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            Case Else
                                Select Case udtStyle.UClosure
                                    ' UClosure 0 or 6 keeps the front whole on the fold. For
                                    ' example, UStyle "Halter" with UClosure 0 appends "Front: Cut
                                    ' 1 on fold" and then "Front Lining: Cut 1 on fold".
                                    Case 0, 6 'no rectangle with no notches
                                        Call AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                        Select Case udtStyleText.UStyle
                                            '#1241  11/10/2010
                                            Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder", "Strapless"
                                                '#1294  08/26/2011
                                                Call AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                                        End Select

                                    Case Else

                                        ' Any other UClosure splits the front in two. For the
                                        ' listed styles, the lining is split the same way.
                                        Call AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText) '"4-3-1-3-2-2-2-noNkchLBand"
                                        Select Case udtStyleText.UStyle
                                            '#1241  11/10/2010
                                            Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder", "Strapless"
                                                '#1294  08/26/2011
                                                Call AppendBulletItemArrow("blue", "Front Lining: Cut 2", sBodyText)
                                        End Select

                                End Select
                        End Select
                End Select

                ' *************************************************************************************************
                ' 2b. The back pieces of the base
                ' *************************************************************************************************

                Select Case udtStyle.FDarts
                    ' These front-dart values add two side fronts. The lining is added only for
                    ' the styles listed below.
                    Case 8, 9, 12
                        Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                        Select Case udtStyleText.UStyle
                            '#1241  11/10/2010
                            Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder"
                                '#1294  08/26/2011
                                Call AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                        End Select
                    ' Value 10 adds side panels instead of side fronts.
                    Case 10
                        Call AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    ' Value 13 adds both a center panel and side fronts.
                    Case 13
                        Call AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select
                ' Strapless adds side fronts and their lining whatever FDarts holds.
                If udtStyleText.UStyle = "Strapless" Then
                    Call AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                End If

                ' The back neckline is checked before the closure. Knot gives a split back plus
                ' knot pieces, the listed raw values give a split back, and only any other value
                ' lets the closure decide.
                Select Case udtStyle.BNeckline
                    Case TaperType.Knot
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                    Case 7, 14, 19, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42
                        Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        ' Same closure list as the named styles. A split closure gives two backs,
                        ' and for the listed styles the lining is split too.
                        Select Case udtStyle.BClosure
                            Case ClosureType.Back, ClosureType.NA, ClosureType.Sides, ClosureType.Pullover, ClosureType.DNA
                                Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Select Case udtStyleText.UStyle
                                    '#1241  11/10/2010
                                    Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder", "Strapless"
                                        '#1294  08/26/2011
                                        Call AppendBulletItemArrow("blue", "Back Lining: Cut 2", sBodyText)
                                End Select
                            Case Else
                                ' When the closure leaves the back whole, a Rectangle train still
                                ' splits it into two. Any other train keeps it on the fold.
                                If udtStyle.TrainStyle = TrainType.Rectangle Then
                                    Call AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                Else
                                    Call AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                End If
                                ' The back lining here is always cut on the fold, whatever the
                                ' train style.
                                Select Case udtStyleText.UStyle
                                    '#1241  11/10/2010
                                    Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder", "Strapless"
                                        '#1294  08/26/2011
                                        Call AppendBulletItemArrow("blue", "Back Lining: Cut 1 on fold", sBodyText)
                                End Select
                        End Select
                End Select

                ' Strapless adds side backs and their lining whatever BDarts holds.
                If udtStyleText.UStyle = "Strapless" Then
                    Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Call AppendBulletItemArrow("blue", "Side Back Lining: Cut 2", sBodyText)
                End If

                ' One, ShapedSeam and TripleDart back darts add side backs, with lining for the
                ' listed styles. Four adds a back center panel as well as side backs.
                Select Case udtStyle.BDarts
                    Case DartType.One, DartType.ShapedSeam, DartType.TripleDart
                        Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                        Select Case udtStyleText.UStyle
                            '#1241  11/10/2010
                            Case "Sundress", "Halter", "Strapped", "Off Shoulder", "One Shoulder", "Strapless"
                                '#1294  08/26/2011
                                Call AppendBulletItemArrow("blue", "Side Back Lining: Cut 2", sBodyText)
                        End Select
                    Case DartType.Four '"Four"
                        Call AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        Call AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select
                ' A Sundress whose FDarts is 8 gets a side back lining whatever the back darts
                ' are.
                If udtStyleText.UStyle = "Sundress" Then
                    If udtStyle.FDarts = 8 Then
                        Call AppendBulletItemArrow("blue", "Side Back Lining: Cut 2", sBodyText)
                    End If
                End If
        End Select

        ' This Select runs for every style, including the named styles handled above, so Empire
        ' Sundress, Bias Cut Slip and Camisole also get straps.
        Select Case udtStyleText.UStyle
            '#1013 09/27/2011
            Case "Sundress", "Empire Sundress", "Strapped", "Strapless", "Bias Cut Slip", "Camisole"
                Call AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)
            Case "Halter"
                Call AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
            Case "Belted"
                Call AppendBulletItemArrow("blue", "Belt Front: Cut 2 on fold", sBodyText)
                Call AppendBulletItemArrow("blue", "Belt Back: Cut 4", sBodyText)
        End Select

        ' A Trapezoid train adds the train, its lining and a grosgrain template for any style.
        If udtStyle.TrainStyle = TrainType.Trapezoid Then
            Call AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)
            Call AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)
        End If
        ' Called after the last body item and before the part routines, so their text is appended
        ' after the body list.
        Call CreateBulletList(sBodyText)


        ' These four routines get the same string in this order, and each one runs for every
        ' style, Kimono Robe included.
        Call GetSleevesNumToCut(sBodyText)
        Call GetCollarsNumToCut(sBodyText)
        Call GetPocketsNumToCut(sBodyText)
        Call GetHemlinesNumToCut(sBodyText)


    End Sub

End Module
