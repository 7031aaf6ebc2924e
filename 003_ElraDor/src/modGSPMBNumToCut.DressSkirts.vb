' Builds the dress-skirt part of a pattern book's cutting instructions. It appends bullet lines to
' a caller's text, each naming a pattern piece and how many to cut. The single routine reads the
' chosen style from the shared udtStyleText and udtStyle values, which it never changes. It picks
' each line from the style name, the UClosure and BClosure settings, the train style, and counts
' such as NumGores and NumTiers. Calls follow a fixed order: an optional note goes first, then
' SetBulletListCounter opens the list, the items are added, and CreateBulletList finishes it. All
' output goes into sBodyText, passed ByRef so every helper extends the same string.
Partial Module modGSPMBNumToCut

#Region "Variables"
#End Region

#Region "Pattern Making Book (V4) - Dresses"
    ''' <summary>
    ''' The result is written into sBodyText in place and nothing is returned. An LStyle not named
    ''' in the main Select adds no style lines, but the list is still opened and closed. In that
    ''' case the output holds only the inset-panel or train lines, if any apply, or an empty list.
    ''' </summary>
    Friend Sub GetPMBDressSkirtsNumToCut(ByRef sBodyText As String)

        ' The chevron note is written before SetBulletListCounter so it sits above the bullet list
        ' rather than inside it. LStyle is tested again below for the chevron pieces themselves.
        Select Case udtStyleText.LStyle

            Case "Chevron"
                InsertNote("If fabric is spread flat (not folded), cut right and left chevrons.", sBodyText)

        End Select

        ' Opens the bullet list using the width in sColSpan. Every AppendBulletItemArrow call
        ' below relies on this having run first, and CreateBulletList at the end closes the list.
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle

            ' These four styles share one front and one back line, whose counts depend only on the
            ' closures and the train.
            Case "Classic", "Pleated", "Gathered", "Scarf Hem"

                ' The front count follows UClosure. None or Future_Opening gives one front cut on
                ' the fold, and any other eClosure value, for example Button, gives Cut 2. The
                ' same test recurs in every branch below that lists a front.
                Select Case udtStyle.UClosure

                    Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)

                    Case Else

                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)

                End Select

                ' The back count follows BClosure, and the five listed values give Cut 2. Any
                ' other value gives one back on the fold, unless TrainStyle is Detachable_Bustle,
                ' which also forces Cut 2.
                Select Case udtStyle.BClosure

                    Case clsMarker.eClosure.Button_and_Buttonhole,
                         clsMarker.eClosure.No_Closure,
                         clsMarker.eClosure.Zipper_Right,
                         clsMarker.eClosure.Future_Opening,
                         clsMarker.eClosure.Button

                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                    Case Else

                        If udtStyle.TrainStyle = clsMarker.eTrainStyle.Detachable_Bustle Then
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End If

                End Select

            ' The wrap dress front is always Cut 2. Only the back varies, by the same closure and
            ' bustle rule as above, and a belt line is always added last.
            Case "Wrap Dress"

                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                Select Case udtStyle.BClosure

                    Case clsMarker.eClosure.Button_and_Buttonhole,
                         clsMarker.eClosure.No_Closure,
                         clsMarker.eClosure.Zipper_Right,
                         clsMarker.eClosure.Future_Opening,
                         clsMarker.eClosure.Button

                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                    Case Else

                        If udtStyle.TrainStyle = clsMarker.eTrainStyle.Detachable_Bustle Then
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End If

                End Select

                AppendBulletItemArrow("blue", "Belt: Cut 2 or Cut 2 Optional Ties", sBodyText)

            ' Yoked styles list the yoke front and back first, then the skirt pieces below the
            ' yoke chosen by LYoke. The yoke back follows BClosure only, so a Detachable_Bustle
            ' does not change its count.
            Case "Yoked"

                Select Case udtStyle.UClosure

                    Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                        AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)

                    Case Else

                        AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 2", sBodyText)

                End Select

                Select Case udtStyle.BClosure

                    Case clsMarker.eClosure.Button_and_Buttonhole,
                         clsMarker.eClosure.No_Closure,
                         clsMarker.eClosure.Zipper_Right,
                         clsMarker.eClosure.Future_Opening,
                         clsMarker.eClosure.Button

                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)

                    Case Else

                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1 on fold", sBodyText)

                End Select

                ' The LYoke text is built into each label, so a Straight yoke with a Button front
                ' yields "Yoke Skirt Style Straight Front: Cut 2". LYoke values not listed here
                ' add no lower-skirt lines.
                Select Case udtStyleText.LYoke

                    Case "Straight", "Gathered", "Draped"

                        Select Case udtStyle.UClosure

                            Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)

                            Case Else

                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)

                        End Select

                        Select Case udtStyle.BClosure

                            Case clsMarker.eClosure.Button_and_Buttonhole,
                                 clsMarker.eClosure.No_Closure,
                                 clsMarker.eClosure.Zipper_Right,
                                 clsMarker.eClosure.Future_Opening,
                                 clsMarker.eClosure.Button

                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)

                            Case Else

                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)

                        End Select

                    Case "Gored"

                        ' Only NumGores 1 and 2 are handled, and any other count adds nothing for
                        ' the gored lower skirt. Count 2 lists the same pieces as count 1 plus a
                        ' center front and a center back.
                        Select Case udtStyle.NumGores

                            Case 1

                                Select Case udtStyle.UClosure

                                    Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)

                                    Case Else

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure

                                    Case clsMarker.eClosure.Button_and_Buttonhole,
                                         clsMarker.eClosure.No_Closure,
                                         clsMarker.eClosure.Zipper_Right,
                                         clsMarker.eClosure.Future_Opening,
                                         clsMarker.eClosure.Button

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)

                                    Case Else

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                            Case 2

                                Select Case udtStyle.UClosure

                                    Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)

                                    Case Else

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure

                                    Case clsMarker.eClosure.Button_and_Buttonhole,
                                         clsMarker.eClosure.No_Closure,
                                         clsMarker.eClosure.Zipper_Right,
                                         clsMarker.eClosure.Future_Opening,
                                         clsMarker.eClosure.Button

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)

                                    Case Else

                                        AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)

                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style: " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                        End Select

                    ' Pleated and Handkerchief yokes give a single combined line with two
                    ' alternative counts, instead of separate front and back lines.
                    Case "Pleated"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & ": Cut 4 or Cut 2 on fold", sBodyText)

                    Case "Handkerchief"
                        AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & ": Cut 4 or Cut 2 on fold", sBodyText)

                End Select

            ' Slinky and Circle use fixed counts with no closure or train test.
            Case "Slinky"

                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

            Case "Circle"

                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            Case "Gored"

                ' Follows the gored yoke branch without the yoke prefix, but here the back also
                ' applies the Detachable_Bustle rule. Gore counts other than 1 and 2 add no lines.
                Select Case udtStyle.NumGores

                    Case 1

                        Select Case udtStyle.UClosure

                            Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)

                            Case Else

                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)

                        End Select

                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.BClosure

                            Case clsMarker.eClosure.Button_and_Buttonhole,
                                 clsMarker.eClosure.No_Closure,
                                 clsMarker.eClosure.Zipper_Right,
                                 clsMarker.eClosure.Future_Opening,
                                 clsMarker.eClosure.Button

                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                            Case Else

                                If udtStyle.TrainStyle = clsMarker.eTrainStyle.Detachable_Bustle Then
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                                End If

                        End Select

                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)

                    Case 2

                        Select Case udtStyle.UClosure

                            Case clsMarker.eClosure.None, clsMarker.eClosure.Future_Opening

                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)

                            Case Else

                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)

                        End Select

                        AppendBulletItemArrow("blue", "Skirt Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.BClosure

                            Case clsMarker.eClosure.Button_and_Buttonhole,
                                 clsMarker.eClosure.No_Closure,
                                 clsMarker.eClosure.Zipper_Right,
                                 clsMarker.eClosure.Future_Opening,
                                 clsMarker.eClosure.Button

                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                            Case Else

                                If udtStyle.TrainStyle = clsMarker.eTrainStyle.Detachable_Bustle Then
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                                Else
                                    AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                                End If

                        End Select

                        AppendBulletItemArrow("blue", "Skirt Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)

                End Select

            ' Knife Pleats and Handkerchief have fixed counts and ignore the closures.
            Case "Knife Pleats"

                AppendBulletItemArrow("blue", "Skirt: Cut 4 or Cut 2 on fold", sBodyText)

            Case "Handkerchief"

                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            Case "Tiered"

                ' Tiered always lists the yoke and the first two tiers, each tier cut 2. The yoke
                ' counts here stay fixed whatever the closure settings are.
                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)

                AppendBulletItemArrow("blue", "Skirt Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 2 Back: Cut 2", sBodyText)

                ' Extra tiers depend on NumTiers: 4 adds tier 3, and 5 adds tiers 3 and 4. For
                ' example, NumTiers = 4 passes this test but not the next, so tiers 1 to 3 are
                ' listed. A value of 3, or any other value, stops at tier 2.
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then

                    AppendBulletItemArrow("blue", "Skirt Tier 3 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Skirt Tier 3 Back: Cut 2", sBodyText)

                End If

                If udtStyle.NumTiers = 5 Then

                    AppendBulletItemArrow("blue", "Skirt Tier 4 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Skirt Tier 4 Back: Cut 2", sBodyText)

                End If

            ' The asymmetrical layout uses fixed counts for its separate left and right fronts,
            ' godet, and facings, and ignores every closure setting.
            Case "Asymmetrical"

                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 and Cut 1 for Facing", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 and Cut 2 for Facing", sBodyText)

            Case "Flounced"

                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                ' The flounce count comes from NumTiers. A plain Flounce cuts NumTiers pieces, and
                ' the four listed variants cut (NumTiers + 2) * 2, so NumTiers = 3 gives 10. Any
                ' other SkirtFlounce value adds no flounce line.
                Select Case udtStyleText.SkirtFlounce

                    Case "Flounce"
                        AppendBulletItemArrow("blue", "Flounce: Cut " & udtStyle.NumTiers, sBodyText)

                    Case "Gathered", "Pleated", "Handkerchief", "Petal"
                        ' The arithmetic is done before & joins the number to the label, because &
                        ' binds more loosely than + and *.
                        AppendBulletItemArrow("blue", "Flounce: Cut " & (udtStyle.NumTiers + 2) * 2, sBodyText)

                End Select

            Case "Draped"

                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Right Back: Cut 2", sBodyText)

            ' Wrap keeps the front at Cut 2 and applies the shared back rule, including the
            ' Detachable_Bustle check.
            Case "Wrap"

                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)

                Select Case udtStyle.BClosure

                    Case clsMarker.eClosure.Button_and_Buttonhole,
                         clsMarker.eClosure.No_Closure,
                         clsMarker.eClosure.Zipper_Right,
                         clsMarker.eClosure.Future_Opening,
                         clsMarker.eClosure.Button

                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

                    Case Else

                        If udtStyle.TrainStyle = clsMarker.eTrainStyle.Detachable_Bustle Then
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                        Else
                            AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End If

                End Select

            ' Eight Panel lists the skirt and its facing at eight pieces each, with no closure
            ' test.
            Case "Eight Panel"

                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            ' Chevron puts NumTiers into the skirt counts, so NumTiers = 3 gives a front line
            ' ending "Cut 3 on fold". With the listed BClosure values, the yoke back is Cut 2 and
            ' the skirt back is Cut NumTiers. Otherwise both are cut on the fold.
            Case "Chevron"

                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Skirt Front: Cut " & udtStyle.NumTiers & " on fold", sBodyText)

                Select Case udtStyle.BClosure

                    Case clsMarker.eClosure.Button_and_Buttonhole,
                         clsMarker.eClosure.No_Closure,
                         clsMarker.eClosure.Zipper_Right,
                         clsMarker.eClosure.Future_Opening,
                         clsMarker.eClosure.Button

                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Skirt Backt: Cut " & udtStyle.NumTiers, sBodyText)

                    Case Else

                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Skirt Back: Cut " & udtStyle.NumTiers & " on fold", sBodyText)

                End Select

        End Select

        ' Inset Hem is handled in this separate Select because it has no case in the main one. Its
        ' only style line is therefore the inset panel.
        Select Case udtStyleText.LStyle

            Case "Inset Hem"

                ' Inset_Points_On_Crotch_Line gives two panels and Inset_Points_Off_Crotch_Line
                ' gives one. Any other InsetPleats value adds no panel line.
                Select Case udtStyle.InsetPleats

                    Case clsMarker.iInBoxNo.Inset_Points_On_Crotch_Line
                        AppendBulletItemArrow("blue", "Skirt Inset Panel: Cut 2", sBodyText)

                    Case clsMarker.iInBoxNo.Inset_Points_Off_Crotch_Line
                        AppendBulletItemArrow("blue", "Skirt Inset Panel: Cut 1", sBodyText)

                End Select

        End Select

        ' When TrainStyle is Attached_Train, the train lines come after every style's pieces,
        ' whatever the LStyle. Detachable_Bustle adds nothing here and only changes back counts
        ' above.
        If udtStyle.TrainStyle = clsMarker.eTrainStyle.Attached_Train Then

            AppendBulletItemArrow("blue", " Train: Cut 1 on fold; Lining: Cut 1 on fold", sBodyText)
            AppendBulletItemArrow("blue", " Template: Cut 1 from grosgrain", sBodyText)

        End If

        ' Closes the list opened by SetBulletListCounter, and it runs even when no item was
        ' appended.
        CreateBulletList(sBodyText)

    End Sub
#End Region

End Module
