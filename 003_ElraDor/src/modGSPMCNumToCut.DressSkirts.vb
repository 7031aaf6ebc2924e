' Builds the cutting instructions for PMC dress skirts and appends them to the caller's sBodyText.
' The instructions come from the style chosen in the shared udtStyleText and udtStyle records. The
' single routine works in a fixed order. An optional note goes first. SetBulletListCounter runs
' with the shared sColSpan, then one AppendBulletItemArrow call per pattern piece, and
' CreateBulletList closes the list. Which pieces appear, and whether each is cut on the fold or in
' pairs, depends on the style name and its sub-style, plus the front closure code, back closure
' code and gore, tier or inset pleat counts.
Partial Module modGSPMCNumToCut

    ''' <summary>
    ''' sBodyText is passed ByRef and only ever grows. Every helper called here receives it and
    ''' appends to it, so anything the caller already wrote stays at the front.
    ''' </summary>
    Friend Sub GetPMCDressSkirtsNumToCut(ByRef sBodyText As String)
        'PMC Dress Skirts takes the How To Cut information from the Style Details Table
        Select Case udtStyleText.LStyle
            ' Only the Chevron style gets a note. The note is added before SetBulletListCounter,
            ' so it sits ahead of the bulleted pieces rather than among them.
            Case "Chevron"
                Call InsertNote("If fabric is spread flat (not folded), cut right and left chevrons.", sBodyText)
        End Select
        ' Every bullet item below is appended after this call and before the CreateBulletList call
        ' at the end. Moving the Chevron note below this line would put it inside that span.
        SetBulletListCounter(sColSpan, sBodyText)

        ' A style name not matched by any Case adds no items. The list is still closed at the end,
        ' so the output then holds an empty list.
        Select Case udtStyleText.LStyle

            ' These five styles share one front/back rule. For example, UClosure 0 or 6 gives
            ' "Skirt Front: Cut 1 on fold", while UClosure 2 gives "Skirt Front: Cut 2". For Inset
            ' Hem, the inset panel lines come later, in the separate Select at the bottom.
            Case "Classic", "Pleated", "Gathered", "Scarf Hem", "Inset Hem"
                Select Case udtStyle.UClosure
                    Case 0, 6       '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                        AppendBulletItemArrow("blue", "Skirt Front" & ": Cut 1 on fold", sBodyText)
                    ' Any UClosure other than 0 or 6, including codes outside the documented list,
                    ' falls here and asks for two front pieces.
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front" & ": Cut 2", sBodyText)
                End Select

                ' The back uses the opposite test from the front. Only codes 1 to 5 split the back
                ' into two pieces, and 0 or any other value keeps it on the fold.
                Select Case udtStyle.BClosure
                    Case 1, 2, 3, 4, 5      '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                        AppendBulletItemArrow("blue", "Skirt Back" & ": Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back" & ": Cut 1 on fold", sBodyText)
                End Select

            ' A yoked skirt lists its yoke pieces first, using the same closure rules as the plain
            ' styles. It then lists the lower skirt pieces chosen by the yoke sub-style in LYoke.
            Case "Yoked"
                Select Case udtStyle.UClosure
                    Case 0, 6               '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                        AppendBulletItemArrow("blue", "Skirt Yoke Front" & ": Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Yoke Front" & ": Cut 2", sBodyText)
                End Select

                Select Case udtStyle.BClosure
                    Case 1, 2, 3, 4, 5      '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                        AppendBulletItemArrow("blue", "Skirt Yoke Back" & ": Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Yoke Back" & ": Cut 1 on fold", sBodyText)
                End Select

                ' An LYoke value not named below adds no lower skirt lines, so only the two yoke
                ' lines appear.
                Select Case udtStyleText.LYoke
                    ' The sub-style text goes into the label itself, so LYoke "Draped" with
                    ' UClosure 0 gives "Yoke Skirt Style Draped Front: Cut 1 on fold".
                    Case "Straight", "Gathered", "Draped"            '***** Start Case Yoke *****
                        Select Case udtStyle.UClosure
                            Case 0, 6       '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                        End Select

                        Select Case udtStyle.BClosure        '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                            Case 1, 2, 3, 4, 5          'OBC-both  '--Moved Open Back/Center 2011
                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                        End Select

                    ' Gored labels put " - " between "Style" and the sub-style, unlike the
                    ' Straight, Gathered and Draped labels above.
                    Case "Gored"    '***** Start Case Yoke *****
                        ' Only gore counts 1 and 2 produce lines here. Any other NumGores leaves
                        ' the yoked skirt with just its yoke pieces.
                        Select Case udtStyle.NumGores
                            ' One gore gives four pieces. The front and back follow the closure
                            ' rules, and the side front and side back are always Cut 2.
                            Case 1
                                Select Case udtStyle.UClosure
                                    Case 0, 6       '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure        '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                                    Case 1, 2, 3, 4, 5          'OBC-both  '--Moved Open Back/Center 2011
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)

                            ' Two gores give six pieces. They are the four from the single-gore
                            ' case plus a center front and a center back, both always Cut 2.
                            Case 2
                                Select Case udtStyle.UClosure
                                    Case 0, 6       '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Front: Cut 2", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Center Front: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Front: Cut 2", sBodyText)

                                Select Case udtStyle.BClosure        '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                                    Case 1, 2, 3, 4, 5          'OBC-both  '--Moved Open Back/Center 2011
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 2", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Back: Cut 1 on fold", sBodyText)
                                End Select

                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Center Back: Cut 2", sBodyText)
                                AppendBulletItemArrow("blue", "Yoke Skirt Style - " & udtStyleText.LYoke & " Side Back: Cut 2", sBodyText)
                        End Select
                    ' Pleated and Handkerchief yokes ignore both closure codes and emit one fixed
                    ' line each.
                    Case "Pleated"    '***** Start Case Yoke *****
                        AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & ": Cut 4 or Cut 2 on fold", sBodyText)
                    Case "Handkerchief"    '***** Start Case Yoke *****
                        AppendBulletItemArrow("blue", "Yoke Skirt Style " & udtStyleText.LYoke & ": Cut 2", sBodyText)
                End Select

            ' Slinky and Circle also ignore the closure codes and always ask for pairs.
            Case "Slinky"         '----------Start Case Skirt Slinky----------
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)

            Case "Circle"         '----------Start Case Skirt Circle----------
                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            ' This mirrors the yoked Gored branch with plain "Skirt" labels. NumGores 1 lists
            ' front, side front, back and side back, and NumGores 2 adds center front and center
            ' back. Any other count adds nothing for this style.
            Case "Gored"        '----------Start Case Skirt Gored----------
                Select Case udtStyle.NumGores
                    Case 1
                        Select Case udtStyle.UClosure
                            Case 0, 6           '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)

                        Select Case udtStyle.BClosure            '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                            Case 1, 2, 3, 4, 5      'Inset Hem in Gored are Inset Pleats, OBC-both  '--Moved Open Back/Center 2011
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)

                    Case 2
                        Select Case udtStyle.UClosure           '--UClosure:   0 = Closed  1 = Cut 1  2 = Cut 2 '--Note: 6=Moderate Zipper; 0=Closed
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.BClosure           '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                            Case 1, 2, 3, 4, 5      'Inset Hem in Gored are Inset Pleats, OBC-both  '--Moved Open Back/Center 2011
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)
                End Select

            Case "Knife Pleats"         '----------Start Case Skirt Knife Pleats----------
                AppendBulletItemArrow("blue", "Skirt: Cut 4 or Cut 2 on fold", sBodyText)

            Case "Handkerchief"         '----------Start Case Skirt Handkerchief----------
                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)

            ' Tiers 1 and 2 are always listed. Tier 3 is added when NumTiers is 4 or 5, and tier 4
            ' only when it is 5. For example, NumTiers 4 gives the two yoke lines plus tiers 1 to
            ' 3, which makes eight lines. NumTiers 3 or less lists only tiers 1 and 2.
            Case "Tiered"                '----------Start Case Skirt Tiered----------
                ' The tiered yoke is fixed, with the front on the fold and the back as two pieces,
                ' whatever the closure codes say.
                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 1 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 1 Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 2 Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Tier 2 Back: Cut 2", sBodyText)
                If udtStyle.NumTiers = 4 Or udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Skirt Tier 3 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Skirt Tier 3 Back: Cut 2", sBodyText)
                End If
                If udtStyle.NumTiers = 5 Then
                    AppendBulletItemArrow("blue", "Skirt Tier 4 Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Skirt Tier 4 Back: Cut 2", sBodyText)
                End If

            ' The asymmetrical cut is fixed at six lines. The left and right fronts, front facing
            ' and godet are each single pieces.
            Case "Asymmetrical"         '----------Start Case Skirt Asymmetrical----------
                AppendBulletItemArrow("blue", "Skirt Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Godet: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing Back: Cut 2", sBodyText)

            Case "Flounced"         '----------Start Case Skirt Flounced----------
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                ' NumTiers is joined straight into the count, so NumTiers 3 gives "Skirt Flounce:
                ' Cut 3" and NumTiers 0 gives "Cut 0".
                AppendBulletItemArrow("blue", "Skirt Flounce: Cut " & udtStyle.NumTiers & "", sBodyText)

            ' Draped ignores both closure codes and always lists three pieces.
            Case "Draped"                '----------Start Case Skirt Draped----------
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Right Back: Cut 2", sBodyText)

            ' Only the back depends on the closure here. The wrap front is always two pieces.
            Case "Wrap"        '----------Start Case Skirt Wrap----------
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure        '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                End Select

            ' Eight Panel emits two fixed lines, and neither closure code nor any count is read.
            Case "Eight Panel"         '----------Start Case Skirt Eight Panel----------
                AppendBulletItemArrow("blue", "Skirt: Cut 8", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Facing: Cut 8", sBodyText)

            ' The front count comes from NumTiers and is always on the fold. The back yoke and
            ' back both follow BClosure. For example, NumTiers 2 with BClosure 0 gives "Skirt
            ' Back: Cut 2 on fold", while BClosure 3 gives "Skirt Back: Cut 2".
            Case "Chevron"         '----------Start Case Skirt Chevron----------
                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Skirt Front: Cut " & udtStyle.NumTiers & " on fold", sBodyText)
                Select Case udtStyle.BClosure        '--BClosure:   0 = None  1 = Open Back/Center 1/4  2 = Open Back/Center 9/16  3 = Center 11/16  4 = Center 1  5 = Center 5/4
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Back: Cut " & udtStyle.NumTiers & "", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Back: Cut " & udtStyle.NumTiers & " on fold", sBodyText)
                End Select
        End Select

        ' This is a separate Select so that "Inset Hem" adds the inset panel lines after the
        ' front and back lines from the main style Select above.
        Select Case udtStyleText.LStyle
            ' Only Inset Hem reaches this branch. Its front and back lines were already written by
            ' the shared Classic branch above, so the panel lines follow them.
            Case "Inset Hem"
                ' One inset pleat asks for two panels and two pleats ask for one. Any other count
                ' adds no panel line.
                Select Case udtStyle.InsetPleats   'Number of Inset Pleats
                    Case 1
                        AppendBulletItemArrow("blue", "SkirtInset Panel: Cut 2", sBodyText)
                    Case 2
                        AppendBulletItemArrow("blue", "SkirtInset Panel: Cut 1", sBodyText)
                End Select
        End Select
        ' This must stay the last call, after every item has been appended, because it follows the
        ' SetBulletListCounter call made before the first item.
        CreateBulletList(sBodyText)
    End Sub
End Module
