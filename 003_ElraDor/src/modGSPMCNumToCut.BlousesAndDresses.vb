' Builds the cut-count instructions for blouse and dress patterns: for each pattern piece, a line
' giving how many to cut and whether it is cut on the fold. Both subs read the shared style
' records udtStyle and udtStyleText and pick lines from the style name, closures, necklines, darts
' and yokes. Each line is added to sBodyText with AppendBulletItemArrow. The call order is fixed:
' SetBulletListCounter, then the piece lines, then CreateBulletList, then the sleeve, collar,
' pocket and hemline steps. The dress sub also calls the skirt step when a length is set.
Partial Module modGSPMCNumToCut
    Friend Sub GetPMCBlousesNumToCut(ByRef sBodyText As String)
        Dim sStyle As String

        ' Runs before any line is added, so that every bullet appended below belongs to the list
        ' that CreateBulletList builds at the end.
        SetBulletListCounter(sColSpan, sBodyText)
        ' The style is read once here for the main Select; the trailing Select further down reads
        ' udtStyleText.UStyle again, and both hold the same value.
        sStyle = udtStyleText.UStyle 'CHANGES FOR TLC

        ' Named styles get a fixed set of pieces. Any other style falls to Case Else, which builds
        ' the list from neckline, closure, dart and yoke settings.
        Select Case sStyle
            Case "Formal Vest"
                AppendBulletItemArrow("blue", "Front - Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Belt - Cut 2; Cut 2 interfacing", sBodyText)

            Case "Twist"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)

                ' Back closure rule used throughout: BClosure 0 means one back piece cut on the
                ' fold. Any other value, including negative ones, means two back pieces. For
                ' example, BClosure 3 gives "Back: Cut 2".
                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Criss Cross"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)

                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Ballerina"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)

            Case "Dress Shirt"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)

                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke - Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Back Yoke - Cut 2", sBodyText)
                End Select

            Case "Bolero Vest"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back - Cut 1 on fold", sBodyText)

            Case "Classic Vest"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back - Cut 1 on fold", sBodyText)

            Case "Pinafore Vest"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back - Cut 2", sBodyText)


            Case "Deco"
                AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Upper Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front - Cut 2", sBodyText)

                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Puzzle"
                AppendBulletItemArrow("blue", "Top Section: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Middle Left Section: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Middle Right Section: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Lower Left Section: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Lower Right Section: Cut 1", sBodyText)

                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Ribbing Inset"
                ' The front closure rule treats both 0 and 6 as no front opening, so the front is
                ' cut on the fold. Every other UClosure value gives two front pieces.
                Select Case udtStyle.UClosure
                    Case 0, 6
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Lower Front: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Lower Front - Cut 2", sBodyText)
                End Select

                ' Unlike the other styles, only BClosure 1 to 5 splits the back here. A value of
                ' 0, 6 or anything else outside that range gives pieces cut on the fold, so
                ' BClosure 6 gives "Back: Cut 1 on fold" here but "Back: Cut 2" in Case Else.
                Select Case udtStyle.BClosure
                    Case 1 To 5
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Lower Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Lower Back: Cut 1 on fold", sBodyText)
                End Select

                ' Ribbing is always two pieces, whatever either closure is.
                AppendBulletItemArrow("blue", "Ribbing: Cut 2", sBodyText)

            Case Else
                ' The front neckline code is checked before the closure. Code 20 always gives a
                ' single front cut flat, and the listed codes always give two fronts. Only the
                ' remaining codes fall back to the UClosure rule, so FNeckline 9 with UClosure 0
                ' still gives "Front - Cut 2".
                Select Case udtStyle.FNeckline
                    Case 20
                        AppendBulletItemArrow("blue", "Front - Cut 1", sBodyText)
                    Case 9, 10, 15, 18, 29, 30
                        AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                        End Select
                End Select

                ' Any of the three princess dart styles splits the front, which adds two side
                ' front pieces on top of the front line chosen above.
                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front - Cut 2", sBodyText)

                        ' One Shoulder is the only style that also lists lined side fronts. It
                        ' gets them only when a princess dart is set, because this check sits
                        ' inside the dart case.
                        If udtStyleText.UStyle = "One Shoulder" Then AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                End Select

                If udtStyle.FYoke Then
                    ' A Sundress front yoke doubles the usual counts: 2 on the fold instead of 1,
                    ' or 4 instead of 2, depending on the front closure.
                    If udtStyleText.UStyle = "Sundress" Then
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 4", sBodyText)
                        End Select
                    Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        End Select
                    End If
                End If

                ' Back neckline 14 forces two back pieces even when BClosure is 0. Every other
                ' back neckline follows the back closure rule.
                If udtStyle.BNeckline = 14 Then
                    AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                Else
                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    End Select
                End If

                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back - Cut 2", sBodyText)
                End Select

                If udtStyle.BYoke Then
                    ' For a blouse Sundress the jump skips the back yoke lines whether or not a
                    ' front yoke is set. LeaveBlouse sits at the end of Case Else, so nothing else
                    ' in this block is skipped.
                    If udtStyleText.UStyle = "Sundress" Then GoTo LeaveBlouse
                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Yoke Back - Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                    End Select
                End If

LeaveBlouse:
        End Select

        ' Runs for every style after the main block, named styles included. It adds the extra
        ' pieces that only Sundress, Halter and Peplum use.
        Select Case udtStyleText.UStyle
            Case "Sundress"
                AppendBulletItemArrow("blue", "Straps - Cut 2 for straps or Cut 4 for ties", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties - Cut 4", sBodyText)
            Case "Peplum"
                ' Flounce and Handkerchief peplums are a single two-piece line. Other peplums are
                ' split front and back by the same closure rules as the bodice, and each side adds
                ' a matching belt piece only when its BeltedFront or BeltedBack flag is set.
                Select Case udtStyleText.PeplumStyle
                    Case "Flounce", "Handkerchief"
                        AppendBulletItemArrow("blue", "Peplum - Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Peplum Front - Cut 1 on fold", sBodyText)
                                If udtStyle.BeltedFront Then AppendBulletItemArrow("blue", "Belt Front - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Front - Cut 2", sBodyText)
                                If udtStyle.BeltedFront Then AppendBulletItemArrow("blue", "Belt Front - Cut 2", sBodyText)
                        End Select

                        Select Case udtStyle.BClosure
                            Case 0
                                AppendBulletItemArrow("blue", "Peplum Back - Cut 1 on fold", sBodyText)
                                If udtStyle.BeltedBack Then AppendBulletItemArrow("blue", "Belt Back - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Back - Cut 2", sBodyText)
                                If udtStyle.BeltedBack Then AppendBulletItemArrow("blue", "Belt Back - Cut 2", sBodyText)
                        End Select
                End Select
        End Select

        ' Called once, after every body and extra-piece line has been appended.
        CreateBulletList(sBodyText)

        ' These steps receive sBodyText only after the body list is finished, so their sections
        ' come after it, always in this order.
        GetSleevesNumToCut(sBodyText)
        GetCollarsNumToCut(sBodyText)
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)
    End Sub

    ''' <summary>
    ''' Works the same way as the blouse sub, but with its own set of named styles, two more front
    ''' neckline codes and extra Sundress and Bib Top handling. It also has an optional skirt step.
    ''' </summary>
    Friend Sub GetPMCDressesNumToCut(ByRef sBodyText As String)
        SetBulletListCounter(sColSpan, sBodyText)

        ' Selects on udtStyleText.UStyle directly. Here the named Yoked style is a fixed list
        ' whose yoke lines do not depend on closures.
        Select Case udtStyleText.UStyle
            Case "Pinafore"
                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)

            Case "Yoked"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)

            Case "Criss Cross"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)

                Select Case udtStyle.BClosure
                    Case 0
                        AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                End Select

            Case Else
                Select Case udtStyle.FNeckline
                    Case 20
                        AppendBulletItemArrow("blue", "Front - Cut 1", sBodyText)
                    ' Codes 13 and 14 give two fronts here, while in the blouse sub they fall
                    ' through to the closure rule.
                    Case 9, 10, 13, 14, 15, 18, 29, 30
                        AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Front - Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Front - Cut 2", sBodyText)
                        End Select
                End Select

                Select Case udtStyleText.FDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Front - Cut 2", sBodyText)

                        If udtStyleText.UStyle = "One Shoulder" Then AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                End Select

                If udtStyle.FYoke Then
                    ' A dress Sundress with a front yoke also lists its back yoke right here. The
                    ' back yoke uses the 1 to 5 range rule, so BClosure 0 or 6 gives "Yoke Back:
                    ' Cut 2 on fold" and BClosure 2 gives "Yoke Back: Cut 4".
                    If udtStyleText.UStyle = "Sundress" Then
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 4", sBodyText)
                        End Select

                        Select Case udtStyle.BClosure
                            Case 1 To 5
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 4", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Back: Cut 2 on fold", sBodyText)
                        End Select
                    Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Yoke Front: Cut 2", sBodyText)
                        End Select
                    End If
                End If

                ' As in the blouse sub, back neckline 14 overrides the back closure and always
                ' gives two back pieces.
                If udtStyle.BNeckline = 14 Then
                    AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                Else
                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Back - Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Back - Cut 2", sBodyText)
                    End Select
                End If

                Select Case udtStyleText.BDarts
                    Case "Shoulder Princess", "Armscye Princess", "Neckline Princess"
                        AppendBulletItemArrow("blue", "Side Back - Cut 2", sBodyText)
                End Select

                If udtStyle.BYoke Then
                    ' When FYoke is set, the Sundress back yoke was already listed with the front
                    ' yoke. The jump keeps the BYoke block below from adding a second back yoke line.
                    If udtStyleText.UStyle = "Sundress" AndAlso udtStyle.FYoke Then GoTo LeaveDress
                    Select Case udtStyle.BClosure
                        Case 0
                            AppendBulletItemArrow("blue", "Yoke Back - Cut 1 on fold", sBodyText)
                        Case Else
                            AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                    End Select
                End If


LeaveDress:
        End Select

        ' Runs for every style once the main Select ends. Sundress and Bib Top share one strap
        ' line that leaves the choice between 2 and 4 to the reader.
        Select Case udtStyleText.UStyle
            Case "Sundress", "Bib Top"
                AppendBulletItemArrow("blue", "Straps: Cut 2 or Cut 4", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select

        ' Closes the dress body list before the skirt, sleeve, collar, pocket and hemline sections
        ' are added.
        CreateBulletList(sBodyText)

        ' The skirt cut list is added only when ULength is nonzero. It comes before the sleeves,
        ' so for dresses its section follows the body list directly.
        If udtStyle.ULength Then GetPMCDressSkirtsNumToCut(sBodyText)
        GetSleevesNumToCut(sBodyText)
        GetCollarsNumToCut(sBodyText)
        GetPocketsNumToCut(sBodyText)
        GetHemlinesNumToCut(sBodyText)
    End Sub
End Module
