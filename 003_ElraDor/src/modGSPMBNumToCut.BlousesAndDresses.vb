' Builds the "number to cut" list of pattern pieces for a blouse or a dress and appends it to the
' body text passed by reference. Each method follows the same order: set the bullet list counter,
' append one blue arrow bullet per piece, add extra pieces keyed on the upper style, close the
' list with CreateBulletList, then hand the same text to the sleeve, collar, pocket and hemline
' routines. The dress method also calls the dress skirt routine first. Every choice reads the
' shared udtStyleText and udtStyle values, so these must be filled before either method runs. In
' most branches a closure code of 0 keeps a piece whole, cut once on the fold, and other codes
' split it into two pieces.
Imports ElraDor.modStructures

Partial Module modGSPMBNumToCut

    ''' <summary>
    ''' Builds the blouse piece list from udtStyleText.UStyle. The counter must be set before any
    ''' item is appended, and CreateBulletList must run only after the last item.
    ''' </summary>
    Friend Sub GetPMBBlousesNumToCut(ByRef sBodyText As String)

        'Sets the bullet list counter and removes it from the string
        SetBulletListCounter(sColSpan, sBodyText)

        ' A style named below gets its own fixed set of pieces. Any other style, including
        ' "Strapless" and "One Shoulder", falls through to Case Else, which builds the front, side
        ' front, back and side back from the neckline, dart and closure codes.
        Select Case udtStyleText.UStyle

            Case "Twist"

                ' The Twist front is always two pieces. Only the back depends on BClosure.
                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Mock Wrap"

                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                ' This test lists 1 to 5 and does not test for 0, so the result differs from Twist
                ' for codes above 5. For example, BClosure 7 gives "Back: Cut 2" for Twist but
                ' "Back: Cut 1 on fold" here.
                Select Case udtStyle.BClosure
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else '-- 0, no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                End Select

            Case "Yoked"

                ' Front and yoke front follow UClosure together, so the two always have the same
                ' layout. UClosure 0 or 6 keeps both on the fold, and any other value splits both.
                Select Case udtStyle.UClosure
                    Case 0, 6 '-- not a closure or a zipper
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Front:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Front:  Cut 2", sBodyText)
                End Select
                ' Back and yoke back follow BClosure together, so a yoke is never cut differently
                ' from the back it joins.
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

            Case "Criss Cross"

                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Dress Shirt"

                ' The Dress Shirt front is two pieces whatever UClosure is. There is no yoke
                ' front, only a yoke back.
                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

            ' Both styles share eight panels, each cut twice in fabric and twice in lining. No
            ' closure code is read.
            Case "Bustier", "Victorian"

                AppendBulletItemArrow("blue", "Center Front:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Front:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Mid Side Front:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Side Front:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Center Back:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Back:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Mid Side Back:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Side Back:  Cut 2; Cut 2 lining", sBodyText)

            Case "Pinafore Vest"

                ' Pinafore Vest reads no closure code. All four pieces are cut twice.
                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back:  Cut 2", sBodyText)

            Case "Bolero Vest"

                ' Bolero Vest and Classic Vest produce identical lists. The back and the lining
                ' back both follow BClosure.
                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Lining Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                End Select

            Case "Classic Vest"

                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Lining Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                End Select

            ' The front is chosen by priority. FNeckline is tested first, then FDarts 7, then
            ' UClosure. For example, FNeckline 20 gives "Front:  Cut 1" whatever the darts are.
            ' FNeckline 12 with FDarts 7 gives "Front: Cut 2". FNeckline 12 with FDarts 0 and
            ' UClosure 6 gives "Front:  Cut 1 on fold".
            Case Else

                Select Case udtStyle.FNeckline
                    Case 20, 33 '-- slit front neckline or deep v
                        AppendBulletItemArrow("blue", "Front:  Cut 1", sBodyText)

                    Case 9, 10, 15, 18, 29, 40, 43, 45, 46, 50,
                         51, 56, 59 'straight 2
                        AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 7 'double neck

                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Front:  Cut 1 on fold", sBodyText)
                                        ' "Strapless" has no named case in the outer Select, so it
                                        ' reaches this point and gets a front lining with the same
                                        ' layout as the front.
                                        Select Case udtStyleText.UStyle
                                            Case "Strapless"
                                                AppendBulletItemArrow("blue", "Front Lining: Cut 1 on fold", sBodyText)
                                        End Select
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                                        Select Case udtStyleText.UStyle
                                            Case "Strapless"
                                                AppendBulletItemArrow("blue", "Front Lining: Cut 2", sBodyText)
                                        End Select
                                End Select
                        End Select
                End Select

                ' These pieces are added on top of whichever front was chosen above. FDarts codes
                ' not listed here, including 7, add no side or panel piece.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        AppendBulletItemArrow("blue", "Side Front:  Cut 2", sBodyText)
                        Select Case udtStyleText.UStyle
                            ' Only "One Shoulder" gets a side front lining, and only for FDarts 8,
                            ' 9 or 12. FDarts 13 adds the same side front with no lining.
                            Case "One Shoulder"
                                AppendBulletItemArrow("blue", "Side Front Lining: Cut 2", sBodyText)
                        End Select
                    Case 10
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case 13
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front:  Cut 2", sBodyText)
                End Select

                ' BNeckline 28 adds a knot piece beside a split back. The listed codes force a
                ' split back. Any other code lets BClosure decide: 0 gives a fold, and every other
                ' value splits the back. For "Strapless", a lining with the same layout is added.
                Select Case udtStyle.BNeckline
                    Case 28 'knot
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                    Case 7, 14, 19, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35,
                             37, 41, 42 '-- straight 2
                        AppendBulletItemArrow("blue", "Back:  Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 0
                                AppendBulletItemArrow("blue", "Back:  Cut 1 on fold", sBodyText)
                                Select Case udtStyleText.UStyle
                                    Case "Strapless"
                                        AppendBulletItemArrow("blue", "Back Lining: Cut 1 on fold", sBodyText)
                                End Select
                            Case Else
                                AppendBulletItemArrow("blue", "Back:  Cut 2", sBodyText)
                                Select Case udtStyleText.UStyle
                                    Case "Strapless"
                                        AppendBulletItemArrow("blue", "Back Lining: Cut 2", sBodyText)
                                End Select
                        End Select
                End Select

                ' Side back pieces depend on BDarts alone. Code 4 adds a back center panel before
                ' the side back, and any other unlisted code adds nothing.
                Select Case udtStyle.BDarts
                    Case 1, 2, 3
                        AppendBulletItemArrow("blue", "Side Back:  Cut 2", sBodyText)
                    Case 4 '-- 2 CP, 2 panels
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back:  Cut 2", sBodyText)
                End Select
        End Select

        ' This second Select runs after every branch above, named styles included, so its pieces
        ' always follow the body pieces in the list.
        Select Case udtStyleText.UStyle
            Case "Sundress"
                AppendBulletItemArrow("blue", "Straps: Cut 2 for straps or Cut 4 for ties", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
            Case "Waistband"
                AppendBulletItemArrow("blue", "Waistband: Cut 1 on fold", sBodyText)
            Case "Peplum"
                ' A flounce, pleated or handkerchief peplum is a single entry cut twice. The
                ' "Waistband" peplum style adds only a waistband. Any other peplum style splits
                ' into front and back, with the same closure rules as the yoked blouse.
                Select Case udtStyleText.PeplumStyle
                    Case "Flounce", "Pleated", "Handkerchief"
                        AppendBulletItemArrow("blue", "Peplum: Cut 2", sBodyText)
                    Case "Waistband"
                        AppendBulletItemArrow("blue", "Waistband: Cut 1 on fold", sBodyText)
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Peplum Front:  Cut 1 on fold", sBodyText)
                                ' The belt front copies the peplum front layout, and it is added
                                ' only when BeltedFront is set.
                                If udtStyle.BeltedFront Then AppendBulletItemArrow("blue", "Belt Front:  Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Front:  Cut 2", sBodyText)
                                If udtStyle.BeltedFront Then AppendBulletItemArrow("blue", "Belt Front:  Cut 2", sBodyText)
                        End Select
                        Select Case udtStyle.BClosure
                            Case 0
                                AppendBulletItemArrow("blue", "Peplum Back:  Cut 1 on fold", sBodyText)
                                ' The belt back copies the peplum back layout, and it is added
                                ' only when BeltedBack is set.
                                If udtStyle.BeltedBack Then AppendBulletItemArrow("blue", "Belt Back:  Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Peplum Back:  Cut 2", sBodyText)
                                If udtStyle.BeltedBack Then AppendBulletItemArrow("blue", "Belt Back:  Cut 2", sBodyText)
                        End Select
                End Select
        End Select

        'Creates bullet list
        CreateBulletList(sBodyText)

        ' These routines run after the piece list has been closed. Each receives the same text by
        ' reference, so anything they append follows the list, in this call order.
        GetSleevesNumToCut(sBodyText)

        GetCollarsNumToCut(sBodyText)

        GetPocketsNumToCut(sBodyText)

        GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Builds the dress piece list with the same flow as the blouse method. It has its own named
    ''' styles, a different back rule in Case Else, and midriff pieces for one length code. The
    ''' skirt section is appended before the sleeves.
    ''' </summary>
    Friend Sub GetPMBDressesNumToCut(ByRef sBodyText As String)

        'Sets the bullet list counter and removes it from the string
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle

            ' Here "Strapless" is a named case, so it never reaches Case Else. Each entry pairs
            ' the fabric count with a lining count. For example, UClosure 8 gives "Front: Cut 2;
            ' Cut 2 for lining", and UClosure 6 gives the fold version.
            Case "Strapless"
                Select Case udtStyle.UClosure
                    Case 2, 3, 4, 5, 8, 17
                        AppendBulletItemArrow("blue", "Front: Cut 2; Cut 2 for lining", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold; Cut 1 on fold for lining", sBodyText)
                End Select
                Select Case udtStyle.BClosure
                    ' Only BClosure 1 to 5 split the strapless back. Code 0 and any other value
                    ' keep it on the fold.
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Back: Cut 2; Cut 2 lining", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold; Cut 1 on fold for lining", sBodyText)
                End Select

                ' The side front and side back are always added for a strapless dress, each with
                ' lining, whatever the closures are.
                AppendBulletItemArrow("blue", "Side Front: Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2; Cut 2 lining", sBodyText)

            Case "Twist"

                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back:  Cut 2", sBodyText)
                End Select

            Case "Yoked"

                ' Unlike the blouse Yoked case, the dress front and yoke front are always split
                ' and UClosure is not read.
                AppendBulletItemArrow("blue", "Front:  Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Front:  Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back:  Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Yoke Back: Cut 2", sBodyText)
                End Select

            Case "One Shoulder"

                ' One Shoulder uses one front and one back, neither on the fold, and reads no
                ' closure code.
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)

            Case "Asian"

                ' Asian lists the same front pieces as the blouse Mock Wrap. Its back, however,
                ' tests BClosure 0 for the fold.
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            Case "Victorian"

                ' This list has the same eight panels as the blouse Victorian, but only the center
                ' front entry includes lining.
                AppendBulletItemArrow("blue", "Center Front:  Cut 2; Cut 2 lining", sBodyText)
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Mid Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Mid Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)

            Case "Criss Cross"

                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                Select Case udtStyle.BClosure
                    Case 0 '-- no opening
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                End Select

            ' The front is chosen in the same priority order as the blouse. Here FNeckline 13 and
            ' 14 also force two fronts. FDarts 14 or 15 gives a single front piece before UClosure
            ' is consulted. No strapless lining is added, because "Strapless" is handled above.
            Case Else
                Select Case udtStyle.FNeckline
                    Case 20, 33 '-- one cut front
                        AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    Case 9, 10, 13, 14, 15, 18, 29, 40, 43, 45, 46, 50, 51,
                         56, 59 '-- 2 cuts front
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 7 'double neck
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                            Case 14, 15
                                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                End Select
                        End Select
                End Select

                ' The side front codes match the blouse, but no lining pieces are added for any
                ' style.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case 10
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case 13
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select

                ' The knot and straight-two codes are the same lists as in the blouse back.
                Select Case udtStyle.BNeckline
                    Case 28 'knot
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                    Case 7, 14, 19, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42 '-- straight 2
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        ' The back is split only for BClosure 1 to 5. Value 0, and any other
                        ' value, give a back cut on fold. This rule differs from the
                        ' blouse back.
                        Select Case udtStyle.BClosure
                            Case 1, 2, 3, 4, 5
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        End Select
                End Select

                ' Side back pieces depend on BDarts alone. Code 4 adds a back center panel first,
                ' and any other unlisted code adds nothing.
                Select Case udtStyle.BDarts
                    Case 1, 2, 3
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case 4 '-- 2 CP, 2 panels
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

                ' Only ULength 2 adds midriff pieces. The front follows UClosure 0 or 6 for the
                ' fold, and the back follows the same 1-to-5 split rule as the dress back. Other
                ' lengths add nothing.
                Select Case udtStyle.ULength
                    Case 2 '-- peplum at midriff
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                AppendBulletItemArrow("blue", "Midriff Front: Cut 1 on fold", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Midriff Front: Cut 2", sBodyText)
                        End Select
                        Select Case udtStyle.BClosure
                            Case 1, 2, 3, 4, 5
                                AppendBulletItemArrow("blue", "Midriff Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Midriff Back: Cut 1 on fold", sBodyText)
                        End Select
                End Select
        End Select

        ' Straps are added after the body pieces, so the named "Strapless" case ends with a strap
        ' entry as well.
        Select Case udtStyleText.UStyle
            Case "Sundress", "Strapped", "Strapless", "Bib Top"
                AppendBulletItemArrow("blue", "Straps: Cut 2 or Cut 4", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select

        'Creates bullet list
        CreateBulletList(sBodyText)

        ' The dress skirt section is appended first, before the sleeve, collar, pocket and hemline
        ' sections, so it comes right after the body list.
        GetPMBDressSkirtsNumToCut(sBodyText)

        GetSleevesNumToCut(sBodyText)

        GetCollarsNumToCut(sBodyText)

        GetPocketsNumToCut(sBodyText)

        GetHemlinesNumToCut(sBodyText)

    End Sub

End Module
