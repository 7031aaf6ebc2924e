''' <summary>
''' Builds the "Patterns to Cut" section of the instructions for several pattern collections,
''' choosing each cut line from the style names in udtStyleText and the numeric codes in udtStyle
''' (neckline, closure, darts, waist, length, tiers and gores). Each routine appends to one
''' sBodyText string passed ByRef: a divider and heading, then a bullet list opened with
''' SetBulletListCounter(sColSpan), closed with CreateBulletList, and filled in between by
''' consecutive Select Case blocks. Later blocks add to what earlier blocks wrote, so one style can
''' collect lines from several blocks. After the list is closed, shared routines add their own
''' sleeve, collar, pocket and hemline sections. GetPMB08NumToCut hands pants styles to
''' GetPMB08PantsNumToCut, and GetPMB05NumToCut calls GetPMB05SkirtsNumToCut while its own list is
''' still open.
''' </summary>
Module modGSCollectionsNumToCut
    ''' <summary>
    ''' Column-span text passed to every SetBulletListCounter call in the module, so all six
    ''' list-building routines share this one value. Changing it changes the layout of every cut
    ''' list here at once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Builds the cut list for the PMB05 collection in a fixed order: top pieces for the style,
    ''' front pieces, back pieces, straps and then skirt pieces. All of these go into one list, and
    ''' sleeves, collars, pockets and hemlines follow after it is closed. Because several selects
    ''' test the same UStyle, one style can get lines from more than one of them. Chevron, for
    ''' example, gets its front and sections from the first select and its back from the third.
    ''' </summary>
    Friend Sub GetPMB05NumToCut(ByRef sBodyText As String)
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        ' The list must be opened before any AppendBulletItemArrow call below. Every item up to
        ' CreateBulletList further down, including any skirt items, is added while this list is
        ' open.
        SetBulletListCounter(sColSpan, sBodyText)

        ' This select lists the pieces specific to each named top style. Styles not named here,
        ' such as Flapper, Camisole and Princess Pleats, add nothing at this point and get their
        ' pieces from the later selects.
        Select Case udtStyleText.UStyle
            ' Chevron lists only its front and numbered sections here. Its back line is added by
            ' the back-piece select below, because Chevron is in that select's style list.
            Case "Chevron"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Sections 1 - 6: Cut 1 each on fold", sBodyText)
            ' Curved Yokes lists its back pieces here and does not appear in the later back
            ' select, so this branch is its complete bodice list.
            Case "Curved Yokes"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Middle Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lower Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
            Case "Deep Vee"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side : Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
            Case "Deep Plunge"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            Case "Diamond Chemise"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
            Case "Diamond Insets"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Inset: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Side Inset: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Inset: Cut 1", sBodyText)
            Case "Kimono Yoke with Pleats"
                ' The two kimono styles give one combined front/back line for each piece instead
                ' of separate front and back entries. Neither style appears in the later front or
                ' back selects.
                AppendBulletItemArrow("blue", "Front/Back: Cut 2 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front/Back: Cut 2 on fold", sBodyText)
            Case "Oversized Kimono"
                AppendBulletItemArrow("blue", "Front/Back: Cut 2 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front/Back: Cut 2 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Belt: 2", sBodyText)
            Case "Pie Wedge Top"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Upper Wedge: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Wedge: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
            Case "Pleated Crossover"
                AppendBulletItemArrow("blue", "Left Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Right Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Vestee: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Pleated Panel: Cut 1", sBodyText)
            Case "Princess with Inset Panel"
                ' The front count depends first on the neckline and only then on the closure.
                ' FNeckline 9, 10, 18 or 40 always gives two fronts. For example, FNeckline 9 with
                ' UClosure 0 gives "Front: Cut 2", and UClosure 0 leads to cutting on the fold
                ' only when the neckline is some other code.
                Select Case udtStyle.FNeckline
                    Case 9, 10, 18, 40
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                        End Select
                End Select
                ' The side and back panels do not depend on neckline or closure, so they are added
                ' after the nested choice whichever front line it produced.
                AppendBulletItemArrow("blue", "Upper Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Upper Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lower Side Back: Cut 2", sBodyText)
            Case "Scoop and Swoop"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1", sBodyText)

            Case "Square Hemline Top"
                AppendBulletItemArrow("blue", "Front/Back: Cut 2 on fold", sBodyText)
            Case "Teardrop Insets"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Inset: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Side Inset: Cut 2", sBodyText)
            Case "X Yoke"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
            Case "Yoked with Shirring"
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
            Case "Yoked with Placket"
                AppendBulletItemArrow("blue", "Right Yoke Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Left Yoke Front: Cut 2", sBodyText)
                ' Placket fronts and skirt pieces are cut singly with the pattern face up, and
                ' this style also receives a back line from the back select further down.
                AppendBulletItemArrow("blue", "Front: Cut 1 printed side up with fabric face up", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Left Front: Cut 1 printed side up with fabric face up", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Right Front: Cut 1 printed side up with fabric face up", sBodyText)
                AppendBulletItemArrow("blue", "Godet: Cut 1 printed side up with fabric face up", sBodyText)
        End Select

        ' Insert front Instruction
        Select Case udtStyleText.UStyle
            ' This block adds front pieces only for these three styles, using the same
            ' neckline-then-closure order as Princess with Inset Panel. The neckline list here is
            ' 9, 10 and 18, without 40. So FNeckline 40 with UClosure 0 gives "Front: Cut 1 on
            ' fold" here, but "Front: Cut 2" for Princess with Inset Panel.
            Case "Flapper", "Camisole", "Princess Pleats"
                Select Case udtStyle.FNeckline
                    Case 9, 10, 18
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                ' For Camisole, the optional lining line follows directly after
                                ' its front and matches it: a fold front gets a fold lining, and
                                ' two fronts get two linings.
                                If udtStyleText.UStyle = "Camisole" Then
                                    AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold - Optional", sBodyText)
                                End If
                            Case Else
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                If udtStyleText.UStyle = "Camisole" Then
                                    AppendBulletItemArrow("blue", "Front Lining: Cut 2 - Optional", sBodyText)
                                End If
                        End Select
                End Select
                ' The dart check runs after the neckline branch whichever front line it produced.
                ' Only FDarts 8, 9 or 12 add a side front, and every other dart code adds nothing.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                        If udtStyleText.UStyle = "Camisole" Then
                            AppendBulletItemArrow("blue", "Side Front Lining: Cut 2 - Optional", sBodyText)
                        End If
                End Select
        End Select

        ' Adds back pieces for the listed styles. This runs even when the first select has already
        ' listed other pieces for the same style. Curved Yokes,
        ' Princess with Inset Panel and the others not named here get their back only from the
        ' first select.
        Select Case udtStyleText.UStyle
            Case "Flapper", "Camisole", "Chevron", "Deep Vee", "Pie Wedge Top", "Princess Pleats", "Pleated Crossover", "X Yoke", "Yoked with Shirring", "Yoked with Placket"
                ' The back count is decided like the front: BNeckline 7 or 14 gives two backs
                ' first, and otherwise BClosure 1 or 3 gives two. Any other pair of codes, for
                ' example BNeckline 0 with BClosure 2, gives "Back: Cut 1 on fold".
                Select Case udtStyle.BNeckline
                    Case 7, 14
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 1, 3
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                                ' The optional Camisole back lining follows directly after its
                                ' back line and repeats that line's count and fold choice.
                                If udtStyleText.UStyle = "Camisole" Then
                                    AppendBulletItemArrow("blue", "Back Lining: Cut 2 - Optional", sBodyText)
                                End If
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                If udtStyleText.UStyle = "Camisole" Then
                                    AppendBulletItemArrow("blue", "Back Lining: Cut 1 on fold - Optional", sBodyText)
                                End If
                        End Select
                End Select
                ' Only BDarts 1, 2 or 3 add a side back piece, and the test does not depend on
                ' which back line was chosen above.
                Select Case udtStyle.BDarts
                    Case 1, 2, 3
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                        If udtStyleText.UStyle = "Camisole" Then
                            AppendBulletItemArrow("blue", "Side Back Lining: Cut 2 - Optional", sBodyText)
                        End If
                End Select
                If udtStyleText.UStyle = "Camisole" Then If udtStyle.FDarts = 8 Then AppendListItem("Side Back Lining: Cut 2 - Optional", sBodyText)
        End Select

        ' insert straps
        Select Case udtStyleText.UStyle
            ' Straps are added only for these two styles. They come after the bodice pieces and
            ' before any skirt pieces, so they appear in that position in the printed list.
            Case "Princess Pleats", "Camisole"
                AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)
        End Select
        ' Skirt pieces are added for every style when ULength is 4. For any other length, they are
        ' added only when LStyle is Classic, Gathered Side or Side Drape. For example, ULength 2
        ' with LStyle "Circle" adds no skirt lines.
        Select Case udtStyle.ULength
            Case 4
                ' GetPMB05SkirtsNumToCut opens and closes its own list with SetBulletListCounter
                ' and CreateBulletList, and that pair runs inside the list this method opened
                ' above.
                GetPMB05SkirtsNumToCut(sBodyText)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gathered Side", "Side Drape"
                        GetPMB05SkirtsNumToCut(sBodyText)
                End Select
        End Select

        ' Closes the list opened at the top. The four calls after it therefore put their output
        ' outside this list.
        CreateBulletList(sBodyText)

        ' Insert SLEEVEs, COLLARs, POCKETs, HEMLINEs
        GetSleevesNumToCut(sBodyText)
        ' Collars are included for this collection and for PMB07, but GetPMB06NumToCut and
        ' GetPMB08NumToCut do not call this routine.
        GetCollarsNumToCut(sBodyText)
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)
    End Sub

    ''' <summary>
    ''' Lists skirt pieces chosen by LStyle, reading udtStyle closure, tier and gore codes. In this
    ''' module it is called only from GetPMB05NumToCut, and it adds its own list to the same
    ''' sBodyText.
    ''' </summary>
    Friend Sub GetPMB05SkirtsNumToCut(ByRef sBodyText As String)
        Select Case udtStyleText.LStyle
            ' The fringe notes are inserted before this routine's list is opened, so they appear
            ' ahead of its cut lines. Other trim types get no note.
            Case "Trimmed"
                Select Case udtStyleText.TrimType
                    Case "Fringe"
                        InsertNote("The template can be used to cut fringe, beads or other trim, as desired.", sBodyText)
                        InsertNote("Trim placement and number of trim pieces to cut may vary based on the length of the fringe or beaded trim.", sBodyText)
                End Select
        End Select

        ' Opens the skirt list. Every branch below adds its items to it until CreateBulletList at
        ' the end of the routine.
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Classic", "Gathered"
                ' Front closures 0, 3 and 6 give one front cut on the fold, and 2, 4, 5, 8, 10 and
                ' 11 give two fronts. Any other closure code, such as 1 or 7, adds no skirt front
                ' line at all.
                Select Case udtStyle.UClosure
                    Case 0, 3, 6
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case 2, 4, 5, 8, 10, 11
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select
                ' The range 1 To 4 covers 1, 2, 3 and 4, which is wider than the Gored rule
                ' further down (1 and 3 only). For example, BClosure 2 gives "Skirt Back: Cut 2"
                ' here but "Skirt Back: Cut 1 on fold" for a one-gore Gored skirt.
                Select Case udtStyle.BClosure
                    Case 1 To 4
                        ' This is the only place in the module that passes "red" instead of "blue"
                        ' to AppendBulletItemArrow, so the Classic and Gathered skirt back lines
                        ' are drawn with a different colour from every other cut line.
                        AppendBulletItemArrow("red", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("red", "Skirt Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Circle", "Handkerchief"
                AppendBulletItemArrow("blue", "Skirt: Cut 2", sBodyText)
            Case "Chevron"
                Select Case udtStyle.UClosure
                    Case 0, 6
                        ' The & operator binds more loosely than +, so NumTiers + 2 is added
                        ' before it is joined to the text. For example, NumTiers 3 gives "Front
                        ' Chevrons: Cut 5 on fold".
                        AppendBulletItemArrow("blue", "Front Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                    Case Else
                        ' Without a fold, the count is doubled after adding two tiers. For
                        ' example, NumTiers 3 gives (3 + 2) * 2 = 10, so the line reads "Front
                        ' Chevrons: Cut 10 " with a trailing space.
                        AppendBulletItemArrow("blue", "Front Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2 & " ", sBodyText)
                End Select
                ' The back chevrons are cut on the fold only when BClosure is 0, while the front
                ' uses closure codes 0 and 6. So BClosure 6 gives the doubled count on the back.
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & udtStyle.NumTiers + 2 & " on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back Chevrons: Cut " & (udtStyle.NumTiers + 2) * 2 & " ", sBodyText)
                End Select
            Case "Flared Hip Yoke"
                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1", sBodyText)
            Case "Front Inset Panel"
                AppendBulletItemArrow("blue", "Skirt Front Inset: Cut 1 on fold", sBodyText)
            Case "Godet Insert"
                AppendBulletItemArrow("blue", "Skirt Center Godet: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Side Godet: Cut 4", sBodyText)
            Case "Gored"
                ' Only NumGores 1 and 2 produce lines, and any other gore count adds nothing for a
                ' Gored skirt. Both branches use the same front and back closure rules and differ
                ' only in the extra center panels.
                Select Case udtStyle.NumGores
                    Case 1
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            ' Front closures 2 through 5 give two fronts, and 0 or 6 give one
                            ' front on the fold. Any other code skips the front line but still
                            ' adds the side front below.
                            Case 2 To 5
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.BClosure
                            Case 1, 3
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)
                    ' The two-gore layout adds center front and center back panels to the pieces
                    ' of the one-gore layout, giving six lines instead of four.
                    Case 2
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                            Case 2 To 5
                                AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Center Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.BClosure
                            Case 1, 3
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItemArrow("blue", "Skirt Center Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Side Back: Cut 2", sBodyText)
                End Select
            Case "Knife Pleats"
                AppendBulletItemArrow("blue", "Skirt: Cut 4 or Cut 2 on fold", sBodyText)
            Case "Side Inset Panel"
                AppendBulletItemArrow("blue", "Skirt Inset Panel: Cut 2 on fold", sBodyText)
            Case "Stepped Yoke"
                ' The yoke front and skirt front share one closure test, so they are always listed
                ' with the same count.
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select
                ' For the back, only BClosure 1 splits the yoke back and skirt back into two
                ' pieces each. Every other code, including 3, cuts both on the fold.
                Select Case udtStyle.BClosure
                    Case 1
                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                End Select
            Case "W Overlay"
                ' The front follows the usual 0 or 6 fold rule, and the back is cut on the fold
                ' only when BClosure is 0. The overlay line is added for every closure.
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                End Select
                AppendBulletItemArrow("blue", "Overlay: Cut 2 on fold", sBodyText)
            Case "Eight Panel"
                AppendBulletItemArrow("blue", "Skirt Godet: Cut 8", sBodyText)
            ' Side Pleats and Side Train share the same front and back closure rules and list no
            ' extra pieces.
            Case "Side Pleats", "Side Train"
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Front: Cut 2", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Skirt Back: Cut 2", sBodyText)
                End Select
            Case "Trimmed"
                ' Fringe gets a fixed template line to match the notes added at the top. Any other
                ' trim type is printed by its own name, so TrimType "Beads" gives "Beads: Cut
                ' number as desired."
                Select Case udtStyleText.TrimType
                    Case "Fringe"
                        AppendBulletItemArrow("blue", "Template: Cut number of templates as desired ON FOLD", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", udtStyleText.TrimType & ": Cut number as desired.", sBodyText)
                End Select
            Case "Wrap Around"
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 - printed side UP on fabric RIGHT side up", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 - printed side UP on fabric RIGHT side up", sBodyText)
            Case "Zig Zag Yoke"
                AppendBulletItemArrow("blue", "Skirt Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Skirt Back: Cut 1 on fold", sBodyText)
        End Select
        ' Closes the skirt list. When GetPMB05NumToCut is the caller, its own list is still open
        ' and is closed after this routine returns.
        CreateBulletList(sBodyText)
    End Sub

    ''' <summary>
    ''' Builds the PMB06 cut list from the lower-garment style in LStyle, then adds waistband or
    ''' facing lines from LWaist, and finally adds pockets. Items are added with AppendBulletItem,
    ''' which takes no colour argument, unlike the arrow items used in the PMB05 routines.
    ''' </summary>
    Friend Sub GetPMB06NumToCut(ByRef sBodyText As String)
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.LStyle
            Case "Double U Yoke"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Center Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 1 on fold", sBodyText)
                ' In this routine, the back is split into two pieces only when LClosure is 1, and
                ' every other closure code cuts it on the fold.
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Zig Zag Yoke"
                AppendBulletItem("Upper Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Lower Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Upper Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Lower Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
            Case "Flared Hip Yoke"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Skirt Front: Cut 1", sBodyText)
                AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1", sBodyText)
                AppendBulletItem("Lower Skirt Back: Cut 1", sBodyText)
            Case "Front Inset Panel"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItem("Inset Panel: Cut 1 on fold", sBodyText)
            Case "Gathered Side"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Godet Insert"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Center Godet: Cut 2 on fold", sBodyText)
                AppendBulletItem("Side Godet: Cut 4", sBodyText)
            Case "Inverted Yoke"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
            Case "Side Drape"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Side Inset Panel"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItem("Inset Panel: Cut 2 on fold", sBodyText)
            ' Each of the six sections is cut twice, and no separate back line is added for this
            ' style.
            Case "Stained Glass One"
                AppendBulletItem("Section 1: Cut 2", sBodyText)
                AppendBulletItem("Section 2: Cut 2", sBodyText)
                AppendBulletItem("Section 3: Cut 2", sBodyText)
                AppendBulletItem("Section 4: Cut 2", sBodyText)
                AppendBulletItem("Section 5: Cut 2", sBodyText)
                AppendBulletItem("Section 6: Cut 2", sBodyText)
            Case "Stained Glass Two"
                AppendBulletItem("Center Front Panel: Cut 1 on fold", sBodyText)
                AppendBulletItem("Middle Front Panel: Cut 1 on fold", sBodyText)
                AppendBulletItem("Upper Front Side Panel: Cut 2", sBodyText)
                AppendBulletItem("Middle Front Side Panel: Cut 2", sBodyText)
                AppendBulletItem("Lower Front Side Panel: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Stepped Panel"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Center front Panel: Cut 1 on fold", sBodyText)
                AppendBulletItem("Middle Front Panel: Cut 2", sBodyText)
                AppendBulletItem("Side Front Panel: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Center Back Panel: Cut 1 on fold", sBodyText)
                AppendBulletItem("Middle Back Panel: Cut 2", sBodyText)
                AppendBulletItem("Side Back Panel: Cut 2", sBodyText)
            Case "Steeple"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Stepped Yoke"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                ' The yoke back follows the same closure test as the back, so LClosure 1 splits
                ' both into two pieces and any other code folds both.
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Yoke Back: Cut 2", sBodyText)
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Sunburst"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Lower Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Upper Side Front: Cut 2", sBodyText)
                AppendBulletItem("Lower Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "U Yoke with Pleat"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
            Case "Yoked Eight Panel"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Godet: Cut 8", sBodyText)
            Case "Yoked with Side Pleats"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
            Case "Yoked with Side Train"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
            Case "Yoked Wrap Around"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                ' The wrap-around front and back are cut singly with the pattern face up. Only the
                ' yoke back changes with the closure, and the back line has the same text in both
                ' branches.
                AppendBulletItem("Front: Cut 1 - printed side UP on fabric RIGHT side up", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Yoke Back: Cut 2", sBodyText)
                        AppendBulletItem("Back: Cut 1 - printed side UP on fabric RIGHT side up", sBodyText)
                    Case Else
                        AppendBulletItem("Yoke Back: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Back: Cut 1 - printed side UP on fabric RIGHT side up", sBodyText)
                End Select
            Case "X Yoke"
                AppendBulletItem("Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Center Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Side Front: Cut 2", sBodyText)
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
        End Select
        ' insert WAISTBAND
        Select Case udtStyle.LWaist
            Case 2, 11
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
            Case 7
                ' The front facing and back facing use different closure tests. For example,
                ' LClosure 1 gives a front facing cut on the fold but a back facing cut twice.
                ' LClosure 5 matches neither front case, so it gives no front facing and a back
                ' facing on the fold.
                Select Case udtStyle.LClosure
                    Case 0, 1, 6
                        AppendBulletItem("Front Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case 2 To 4
                        AppendBulletItem("Front Facing: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                Select Case udtStyle.LClosure
                    Case 1
                        AppendBulletItem("Back Facing: Cut 2; Cut 2 interfacing", sBodyText)
                    Case Else
                        AppendBulletItem("Back Facing: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                End Select
            Case 10
                ' The front waistband uses the same closure sets as the front facing above. The
                ' back waistband is always listed as two pieces, whatever the closure.
                Select Case udtStyle.LClosure
                    Case 0, 1, 6
                        AppendBulletItem("Front Waistband: Cut 1 on fold; Cut 1 interfacing", sBodyText)
                    Case 2 To 4
                        AppendBulletItem("Front Waistband: Cut 2; Cut 2 interfacing", sBodyText)
                End Select
                AppendBulletItem("Back Waistband: Cut 2", sBodyText)
            Case 8
            Case 9
        End Select

        ' Closes the PMB06 list before pockets are added. This collection does not call the
        ' sleeve, collar or hemline routines.
        CreateBulletList(sBodyText)

        ' Insert POCKETs
        GetPocketsNumToCut(sBodyText)
    End Sub

    ''' <summary>
    ''' Builds the PMB07 cut list from UStyle, using AppendBulletItem throughout. Many pieces are
    ''' listed singly as left, right, upper or lower parts, because each one is cut once with the
    ''' pattern orientation set by the note at the top.
    ''' </summary>
    Friend Sub GetPMB07NumToCut(ByRef sBodyText As String)
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        ' The orientation note is inserted before the list is opened, so it is printed ahead of
        ' every cut line for this collection.
        InsertNote("ALL patterns should be cut with either the printed side up or printed side down.  If using fabric with a right and a wrong side, place the patterns printed side up on the WRONG side of the fabric.", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Arcs 1"
                AppendBulletItem("Upper Right Front: Cut 1", sBodyText)
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Skirt Front: Cut 1", sBodyText)
                AppendBulletItem("Upper Front Arc Inset: Cut 1", sBodyText)
                AppendBulletItem("Lower Front Arc Inset: Cut 1", sBodyText)
                AppendBulletItem("Upper Right Back: Cut 1", sBodyText)
                AppendBulletItem("Upper Left Back: Cut 1", sBodyText)
                AppendBulletItem("Right Back: Cut 1", sBodyText)
                AppendBulletItem("Left Back: Cut 1", sBodyText)
                AppendBulletItem("Lower Skirt Back: Cut 1", sBodyText)
            Case "Asymmetry 1"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Left Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Center Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Right Front: Cut 1", sBodyText)
                AppendBulletItem("Upper Right Back: Cut 1", sBodyText)
                AppendBulletItem("Upper Left Back: Cut 1", sBodyText)
                AppendBulletItem("Lower Right Back: Cut 1", sBodyText)
                AppendBulletItem("Lower Left Back: Cut 1", sBodyText)
            Case "Asymmetry 2"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Center Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                ' In this collection, the back follows one rule wherever it depends on closure:
                ' BClosure 0 gives one back on the fold, and any other code gives two. For
                ' example, BClosure 3 gives "Back: Cut 2".
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Asymmetry 3"
                ' Asymmetry 3 always lists its back on the fold, regardless of BClosure.
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
            Case "Circles 1"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Small Circle: Cut 2", sBodyText)
                AppendBulletItem("Medium Circle: Cut 2", sBodyText)
                AppendBulletItem("Large Circle: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Crossover 1"
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Side Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Crossover 2"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Left Front Band: Cut 2; Cut 2 interfacing, if desired", sBodyText)
                AppendBulletItem("Right Front Band: Cut 2; Cut 2 interfacing, if desired", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Diamonds 1"
                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Middle Front: Cut 2", sBodyText)
                AppendBulletItem("Lower Front: Cut 1 on fold", sBodyText)
                AppendBulletItem("Top Diamond: Cut 1 on fold", sBodyText)
                AppendBulletItem("Bottom Diamond: Cut 1 on fold", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Flower Power 1"
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Front Flower Center: Cut 1", sBodyText)
                AppendBulletItem("Flower Petals: Cut 1", sBodyText)
                ' Flower Power 1 lists left and right backs instead of a back chosen by closure.
                AppendBulletItem("Left Back: Cut 1", sBodyText)
                AppendBulletItem("Right Back: Cut 1", sBodyText)
                AppendBulletItem("Back Flower Center: Cut 1", sBodyText)
            Case "Flower Power 2"
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Left Petal: Cut 1", sBodyText)
                AppendBulletItem("Right Petal: Cut 1", sBodyText)
                AppendBulletItem("Center Petal: Cut 1", sBodyText)
                AppendBulletItem("Flower Stem: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Flower Power 3"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Center Front: Cut 2", sBodyText)
                AppendBulletItem("Band Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
                ' This note is inserted while the list is still open, after the back line, so it
                ' sits among the Flower Power 3 cut lines rather than before them.
                InsertNote("The center front seam allowances cut be cut off and the patterns cut on the fold, if desired.", sBodyText)
            Case "Lightning"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Lightning Bolt: Cut 1", sBodyText)
                AppendBulletItem(": Cut 1", sBodyText)
                AppendBulletItem(": Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Mondrian 1"
                ' The Mondrian styles give each group of numbered sections as a single line with a
                ' range, instead of one line per section.
                AppendBulletItem("Front Sections 1-12: Cut 1", sBodyText)
                AppendBulletItem("Back Sections 1-3: Cut 2", sBodyText)
            Case "Mondrian 2"
                AppendBulletItem("Front Sections 1-7: Cut 1", sBodyText)
                AppendBulletItem("Back Sections 1-3: Cut 2", sBodyText)
            Case "Rectangles 1"
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Left Skirt Front: Cut 1", sBodyText)
                AppendBulletItem("Right Skirt Front: Cut 1", sBodyText)
                AppendBulletItem("Upper Front Square: Cut 1", sBodyText)
                AppendBulletItem("Lower Front Square: Cut 1", sBodyText)
                AppendBulletItem("Left Back: Cut 1", sBodyText)
                AppendBulletItem("Right Back: Cut 1", sBodyText)
                AppendBulletItem("Left Skirt Back: Cut 1", sBodyText)
                AppendBulletItem("Right Skirt Back: Cut 1", sBodyText)
                AppendBulletItem("Upper Back Square: Cut 1", sBodyText)
                AppendBulletItem("Lower Back Square: Cut 1", sBodyText)
            Case "Rectangles 2"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Middle Right Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Left Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Right Front: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Squared Away"
                AppendBulletItem("Front: Cut 1", sBodyText)
                AppendBulletItem("Upper Right Front: Cut 1", sBodyText)
                AppendBulletItem("Middle Right Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Right Front: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
            Case "Triangles 1"
                AppendBulletItem("Left Front: Cut 1", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Left Front: Cut 1", sBodyText)
                AppendBulletItem("Lower Front: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 2", sBodyText)
                End Select
        End Select

        ' Closes the PMB07 list. Sleeves, collars, pockets and hemlines are then added outside it.
        CreateBulletList(sBodyText)

        ' Insert SLEEVEs, COLLARs, HEMLINEs, POCKETs
        GetSleevesNumToCut(sBodyText)
        GetCollarsNumToCut(sBodyText)
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)
    End Sub


    ''' <summary>
    ''' Builds the PMB08 cut list. Pants styles and Lehenga Skirt are handed to
    ''' GetPMB08PantsNumToCut. Other styles get, in order, front pieces, back pieces, straps or
    ''' ties, and Anarkali skirt pieces, all in one list, followed by sleeves, pockets and hemlines.
    ''' </summary>
    Friend Sub GetPMB08NumToCut(ByRef sBodyText As String)
        ' Check if pants patterns
        Select Case udtStyleText.UStyle
            ' For these styles, the pants routine writes its own divider, heading, list, pockets
            ' and hemlines. Exit Sub stops this routine from adding a second heading and list
            ' afterwards.
            Case "Lehenga Skirt", "Afghan Pants", "Churidaar Pants", "Dhoti Pants",
                "Harem Pants", "Leggings", "Patiala Pants", "Pegged Harem Pants",
                "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants",
                "Yoked Harem Pants"
                GetPMB08PantsNumToCut(sBodyText)
                Exit Sub
        End Select
        ' Non-Pants style
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Sari Blouse Classic", "Anarkali", "Sari Blouse Halter", "Sari Blouse Off Shoulder",
                 "Sari Blouse Overlapped", "Sari Blouse Sundress", "Kaftan 1"
                Select Case udtStyle.FNeckline
                    ' Ten neckline codes force two fronts before the closure is checked. For
                    ' example, FNeckline 45 with UClosure 0 gives "Front: Cut 2", while FNeckline
                    ' 1 with UClosure 0 gives "Front: Cut 1 on fold".
                    Case 9, 10, 18, 40, 45, 46, 50, 51, 56, 59
                        AppendBulletItem("Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItem("Front: Cut 2", sBodyText)
                        End Select
                End Select
                ' FDarts 8, 9 or 12 add one side front. FDarts 13 adds a center front and a side
                ' front, and other dart codes add nothing.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                    Case 13
                        AppendBulletItem("Center Front: Cut 2", sBodyText)
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                End Select
            Case "Sari Blouse Strapless"
                ' The Strapless front depends only on the closure, with no neckline check, and a
                ' side front is always added after it.
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItem("Front: Cut 1 on fold;", sBodyText)
                    Case Else
                        AppendBulletItem("Front: Cut 2;", sBodyText)
                End Select
                AppendBulletItem("Side Front: Cut 2;", sBodyText)
            Case "Sari Blouse Pinafore"
                AppendBulletItem("Front: Cut 2; Cut 2 for lining", sBodyText)
            Case "Sari Blouse One Shoulder", "Kaftan Asymmetrical", "Kaftan One Shoulder"
                AppendBulletItem("Front: Cut 1", sBodyText)
            Case "Katori Blouse Single", "Katori Blouse Center"
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Front: Cut 2", sBodyText)
                End Select
                AppendBulletItem("Side Front: Cut 2", sBodyText)
            Case "Katori Blouse Double"
                ' Katori Blouse Double lists its upper and right fronts together, so both follow
                ' the same closure choice.
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItem("Upper Front: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Right Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Upper Front: Cut 2", sBodyText)
                        AppendBulletItem("Right Front: Cut 2", sBodyText)
                End Select
                ' FDarts 50 leaves out the left front, and every other dart code lists both the
                ' left front and the side front.
                Select Case udtStyle.FDarts
                    Case 50
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Left Front: Cut 2", sBodyText)
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                End Select
            Case "Kaftan 2"
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItem("Front: Cut 2", sBodyText)
                End Select
                AppendBulletItem("Side Front/Sleeve: Cut 2", sBodyText)
            Case "Kameez Tunic"
                Select Case udtStyle.FNeckline
                    Case 9, 10, 18, 40, 45, 46, 50, 51, 56, 59
                        AppendBulletItem("Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItem("Front: Cut 2", sBodyText)
                        End Select
                End Select
                AppendBulletItem("Side Front: Cut 2", sBodyText)
        End Select

        ' This back select leaves out Anarkali. An Anarkali bodice therefore gets back lines only
        ' from the skirt select further down, and only for the LStyle values that select handles.
        Select Case udtStyleText.UStyle
            Case "Sari Blouse Classic", "Sari Blouse Halter",
                "Sari Blouse Off Shoulder", "Sari Blouse Overlapped",
                "Sari Blouse Sundress", "Katori Blouse Single", "Katori Blouse Double",
                "Katori Blouse Center", "Kaftan 1"
                Select Case udtStyle.BNeckline
                    ' Seventeen back-neckline codes force two backs before the closure is checked.
                    ' Otherwise BClosure 1, 3 or 6 gives two backs. The 6 is not in the PMB05 back
                    ' rule, so BClosure 6 gives two backs here but one on the fold for PMB05.
                    Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 28, 30, 32, 33, 35, 37, 41, 42
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 1, 3, 6
                                AppendBulletItem("Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                        End Select
                End Select
                Select Case udtStyle.BDarts
                    Case 1, 2, 3
                        AppendBulletItem("Side Back: Cut 2", sBodyText)
                    Case 4
                        AppendBulletItem("Center Back: Cut 2", sBodyText)
                        AppendBulletItem("Side Back: Cut 2", sBodyText)
                End Select
            ' The Strapless back depends only on the closure, and a side back is always added
            ' after it.
            Case "Sari Blouse Strapless"
                Select Case udtStyle.BClosure
                    Case 1, 3, 6
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItem("Side Back: Cut 2", sBodyText)
            Case "Sari Blouse Pinafore"
                AppendBulletItem("Back: Cut 2; Cut 2 for lining", sBodyText)
            Case "Sari Blouse One Shoulder", "Kaftan Asymmetrical", "Kaftan One Shoulder"
                AppendBulletItem("Back: Cut 1", sBodyText)
            Case "Kaftan 2"
                Select Case udtStyle.BClosure
                    Case 1, 3, 6
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                End Select
                AppendBulletItem("Side Back/Sleeve: Cut 2", sBodyText)
            ' Kameez Tunic uses the same back rules as the blouse group and then also lists side
            ' back, sleeve and gusset pieces inside this collection's list.
            Case "Kameez Tunic"
                Select Case udtStyle.BNeckline
                    Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 28, 30, 32, 33, 35, 37, 41, 42
                        AppendBulletItem("Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 1, 3, 6
                                AppendBulletItem("Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                        End Select
                End Select
                AppendBulletItem("Side Back: Cut 2", sBodyText)
                AppendBulletItem("Sleeve: Cut 2", sBodyText)
                AppendBulletItem("Gusset: Cut 2", sBodyText)
        End Select

        ' Straps and ties come after all bodice lines and before any Anarkali skirt lines in the
        ' printed list.
        Select Case udtStyleText.UStyle
            Case "Sari Blouse Sundress", "Sari Blouse Strapless"
                AppendBulletItem("Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)
            Case "Sari Blouse Halter"
                AppendBulletItem("Ties: Cut 4", sBodyText)
        End Select

        ' Anarkali skirt pieces are added to the same list as its bodice, so a Classic, Gathered
        ' or Gored Anarkali gets a second front line in addition to the bodice front chosen above.
        Select Case udtStyleText.UStyle
            Case "Anarkali"
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gathered"
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItem("Front: Cut 2", sBodyText)
                        End Select
                        Select Case udtStyle.UClosure
                            Case 1, 3, 6
                                AppendBulletItem("Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                        End Select
                    ' Circle and Handkerchief give one combined front/back line, and LStyle values
                    ' not listed here add no skirt lines.
                    Case "Circle", "Handkerchief"
                        AppendBulletItem("Skirt Front/Back: Cut 2", sBodyText)
                    Case "Gored"
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItem("Front: Cut 2", sBodyText)
                        End Select
                        AppendBulletItem("Center Front: Cut 2", sBodyText)
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                        Select Case udtStyle.UClosure
                            Case 1, 3, 6
                                AppendBulletItem("Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                        End Select
                        AppendBulletItem("Center Back: Cut 2", sBodyText)
                        AppendBulletItem("Side Back: Cut 2", sBodyText)
                    Case "Panel"
                        ' The panel skirt lists eight skirt pieces and eight facings, whatever the
                        ' closure codes.
                        AppendBulletItem("Skirt: Cut 8", sBodyText)
                        AppendBulletItem("Skirt Facing: Cut 8", sBodyText)
                End Select
        End Select

        ' Closes the PMB08 list. Sleeves are then added for every style except Sari Blouse
        ' Strapless, while pockets and hemlines are added for all non-pants styles.
        CreateBulletList(sBodyText)

        ' Insert SLEEVEs
        If udtStyleText.UStyle <> "Sari Blouse Strapless" Then GetSleevesNumToCut(sBodyText)

        ' Insert POCKETs, HEMLINEs
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Builds the cut list for pants styles and Lehenga Skirt, which are routed here from
    ''' GetPMB08NumToCut. It writes its own divider, heading and list, adds waistband lines from
    ''' LWaist, and then adds pockets and hemlines.
    ''' </summary>
    Friend Sub GetPMB08PantsNumToCut(ByRef sBodyText As String)
        InsertImageDivider()
        InsertGSHeading("Patterns to Cut", sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle
            Case "Lehenga Skirt"
                ' Lehenga pieces depend only on LStyle and ignore the closure codes. Classic and
                ' Gathered always cut the front and back on the fold, and LStyle values not listed
                ' add no lines.
                Select Case udtStyleText.LStyle
                    Case "Classic", "Gathered"
                        AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                    Case "Circle", "Handkerchief"
                        AppendBulletItem("Skirt Front/Back: Cut 2", sBodyText)
                    Case "Gored"
                        AppendBulletItem("Front: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Center Front: Cut 2", sBodyText)
                        AppendBulletItem("Side Front: Cut 2", sBodyText)
                        AppendBulletItem("Back: Cut 1 on fold", sBodyText)
                        AppendBulletItem("Center Back: Cut 2", sBodyText)
                        AppendBulletItem("Side Back: Cut 2", sBodyText)
                    Case "Panel"
                        AppendBulletItem("Skirt: Cut 8", sBodyText)
                        AppendBulletItem("Skirt Facing: Cut 8", sBodyText)
                End Select
            Case "Afghan Pants", "Harem Pants", "Pegged Harem Pants"
                ' These styles use one combined front/back pattern, cut four times.
                AppendBulletItem("Front/Back: Cut 4", sBodyText)
            Case "Churidaar Pants", "Leggings", "Patiala Pants"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 2", sBodyText)
            Case "Yoked Harem Pants"
                ' Yoked Harem Pants cuts the waist yoke twice on the fold, while Dhoti and Salwaar
                ' Pants below cut it once on the fold.
                AppendBulletItem("Front/Back: Cut 4", sBodyText)
                AppendBulletItem("Waist Yoke: Cut 2 on Fold", sBodyText)
            Case "Dhoti Pants", "Salwaar Pants"
                AppendBulletItem("Front/Back: Cut 4", sBodyText)
                AppendBulletItem("Waist Yoke: Cut 1 on Fold", sBodyText)
            Case "Slim Harem Pants", "Tulip Pants"
                AppendBulletItem("Front/Back: Cut 2", sBodyText)
            Case "Wrap Over Pants"
                AppendBulletItem("Front: Cut 2", sBodyText)
                AppendBulletItem("Back: Cut 2", sBodyText)
                AppendBulletItem("Right Front: Cut 1", sBodyText)
        End Select

        Select Case udtStyle.LWaist
            ' LWaist 1 or 3 adds a waistband only when LStyle is Circle, Panel or Handkerchief.
            ' For example, Harem Pants with LWaist 1 and LStyle "Classic" gets no waistband line.
            Case 1, 3
                Select Case udtStyleText.LStyle
                    Case "Circle", "Panel", "Handkerchief"
                        AppendBulletItem("Waistband: Cut 1", sBodyText)
                End Select
            Case 100
                AppendBulletItem("Waistband: Cut 1", sBodyText)
            Case 2
                ' LWaist 2 adds a waistband with interfacing for every style routed here, whatever
                ' its LStyle.
                AppendBulletItem("Waistband: Cut 1; Cut 1 interfacing", sBodyText)
        End Select

        ' Closes the pants list before pockets and hemlines are added. This routine does not call
        ' the sleeve or collar routines.
        CreateBulletList(sBodyText)

        ' Insert POCKETs, HEMLINEs
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)

    End Sub

End Module
