' Builds cutting lists for jackets and jumpsuits, where each item is a piece name with how many to
' cut, by appending text to a caller-supplied sBodyText string passed by reference. Each routine
' opens a list with SetBulletListCounter and appends one arrow item per pattern piece. The pieces
' are chosen from the style name in udtStyleText and the numeric option codes in udtStyle, and the
' list is closed with CreateBulletList. The jacket and jumpsuit routines then pass the same string
' to the sleeve, collar, pocket and hemline routines, so those sections follow the bodice list in
' that order. GetPMBJumpsuitsNumToCut calls GetPMBJumpsuitPantsNumToCut between its own list and
' the sleeves, and that call opens and closes a second list for the pants.
Partial Module modGSPMBNumToCut

    ''' <summary>
    ''' The first Select Case on the style name either picks a fixed piece list or, for any name not
    ''' listed (for example Hoodie, Cape or Shrug), falls to Case Else, which derives the bodice
    ''' from neckline, dart and closure codes. A second Select on the same name then adds pieces on
    ''' top of either path, so one name can match in both.
    ''' </summary>
    Friend Sub GetPMBJacketsNumToCut(ByRef sBodyText As String)

        ' Must run before any item is appended and pairs with the CreateBulletList call further
        ' down; the items appended between the two form one list.
        SetBulletListCounter(sColSpan, sBodyText)

        Select Case udtStyleText.UStyle


            ' Capes, capelets, cloaks and wraps list every piece outright, and within this Select
            ' they read no udtStyle code, so the lining choice never changes these lists.
            Case "Layered Cape"
                AppendBulletItemArrow("blue", "Cape Layer 1: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Cape Layer 2: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Cape Layer 3: Cut 1 on fold in fashion fabric; cut 1 on fold in lining", sBodyText)
                AppendBulletItemArrow("blue", "Collar: Cut 2 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Neck Bow: Cut 1 on fold in fashion fabric or complimentary ribbon", sBodyText)

            Case "Deco Cape"
                AppendBulletItemArrow("blue", "Cape Layer 1: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Cape Layer 2: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Neck Bow: Cut 1 on fold in fashion fabric or complimentary ribbon", sBodyText)

            Case "Pleated Capelet"
                AppendBulletItemArrow("blue", "Capelet: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Bands 1, 2, 3, 4, 5 and Neck: Cut 1 each on BIAS fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Neck Bow: Cut 2 on fold in fashion fabric or cut from ribbon, if desired.", sBodyText)

            Case "Petal Capelet"
                AppendBulletItemArrow("blue", "Capelet: Cut 4 layers on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Facing: Cut 1 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Neck Binding: Cut 1 on bias in fashion fabric or complimentary trim", sBodyText)

            Case "Evening Cloak"
                AppendBulletItemArrow("blue", "Cloak Front/Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Neck Binding: Cut 1 on bias in fashion fabric or complimentary trim", sBodyText)

            Case "Crossover Wrap"
                AppendBulletItemArrow("blue", "Wrap Front: Cut 2 in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Wrap Back: Cut 1 on fold in fashion fabric", sBodyText)
                AppendBulletItemArrow("blue", "Optional Collar: Cut 1 on fold in fashion fabric", sBodyText)

            ' Hooded Wrap also matches the extra-pieces Select below, so its list is Front, Back
            ' and then Hood: Cut 2.
            Case "Scarf Wrap", "Hooded Wrap"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)

            Case "Bolero"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back: Cut 1 on fold", sBodyText)

            Case "Yoked Swing"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Yoke Back: Cut 1 on fold", sBodyText)
                ' Lining code 2 adds the lining front and back; any other value leaves the list at
                ' three pieces.
                If udtStyle.Lining = 2 Then
                    AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                End If

            Case "Panel"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                If udtStyle.Lining = 2 Then
                    AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Lining Side Panel: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                End If

            ' Jeans always get the same eight pieces with no option checks.
            Case "Jeans"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Center Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Front Yoke: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Back Yoke: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Waistband: Cut 1", sBodyText)

            Case "Trench Coat"
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                ' Closure codes 1 to 5 split the back into two pieces, and any other code cuts it
                ' on the fold. With Lining 2 the lining back is listed once either way: right
                ' after the fold back here, or in the lining block below when the code is 1 to 5.
                ' Example: BClosure 3 with Lining 2 gives Back: Cut 2 here and Lining Back: Cut 2
                ' at the end, while BClosure 0 gives Back: Cut 1 on fold immediately followed by
                ' Lining Back: Cut 2.
                Select Case udtStyle.BClosure
                    Case 1, 2, 3, 4, 5
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                        If udtStyle.Lining = 2 Then
                            AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                        End If
                End Select
                AppendBulletItemArrow("blue", "Epaulettes: Cut 4", sBodyText)
                AppendBulletItemArrow("blue", "Belt: Cut 1 on fold", sBodyText)
                AppendBulletItemArrow("blue", "Belt Loops: Cut 2", sBodyText)
                ' Sleeve straps are listed only when SleeveCuff is 0.
                If udtStyle.SleeveCuff = 0 Then
                    AppendBulletItemArrow("blue", "Sleeve Straps: Cut 2", sBodyText)
                End If
                If udtStyle.Lining = 2 Then
                    AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Lining Side Panel: Cut 2", sBodyText)
                    ' Uses the same 1 to 5 range as the closure Select above. The two must stay in
                    ' step, or the lining back is dropped or listed twice.
                    If udtStyle.BClosure >= 1 AndAlso udtStyle.BClosure <= 5 Then AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                End If

            ' Peplum derives its bodice from the option codes in the same way as Case Else, then
            ' adds the peplum and belt pieces.
            Case "Peplum"

                'Front
                Select Case udtStyle.FNeckline
                    Case 20, 33 'Strapless
                        AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    Case 9, 10, 15, 18, 29, 40, 43, 45, 46, 50, 51, 56, 59 'Coat or Shirt Neck
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        ' FDarts 7 gives a two-piece front whatever the closure; Exit Select
                        ' leaves only this inner Select.
                        Select Case udtStyle.FDarts
                            Case 7 'Darts to Waist, One Side Seam, Tuck/Pleat
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                Exit Select
                            Case Else
                                ' Closure 0 or 6 means a single front cut on the fold, and any
                                ' other closure splits the front. Only on this path does Lining 2
                                ' add a lining front.
                                Select Case udtStyle.UClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                        If udtStyle.Lining = 2 Then
                                            AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                                        End If
                                End Select
                        End Select
                End Select

                ' Side pieces depend on FDarts alone, whichever front count was chosen above.
                ' Example: FNeckline 20 with FDarts 13 gives Front: Cut 1, Center Panel: Cut 2 and
                ' Side Front: Cut 2. Codes not listed add nothing.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case 10 'Side Seam Slash
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case 13 'Three Panel
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select

                'Back
                Select Case udtStyle.BNeckline
                    ' The back follows the same order of checks as the front. Neckline 28 and the
                    ' sleeveless neckline codes force a two-piece back before the closure code is
                    ' read, and Dresden Plate also adds the knot.
                    Case 28 'Dresden Plate
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                    Case 7, 14, 19, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42 'Sleeveless
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        ' Only when the back is cut on the fold does Lining 2 add a lining back
                        ' here, so necklines caught above never get one.
                        Select Case udtStyle.BClosure
                            Case 1, 2, 3, 4, 5 'Pull over, Frt/Back Zipper, Front Button, Back Button
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                If udtStyle.Lining = 2 Then
                                    AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                                End If
                        End Select
                End Select

                ' Back side pieces depend on BDarts alone: codes 1 to 3 add only the side back,
                ' code 4 adds the center panel and side back, and any other code adds nothing.
                Select Case udtStyle.BDarts
                    Case 1, 2, 3 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case 4 'Three Panel
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

                'Peplum
                Select Case udtStyleText.PeplumStyle
                    ' Inside this branch UStyle is Peplum, so these three peplum styles produce
                    ' the single line Peplum: Cut 2. Any other peplum style lists a separate front
                    ' and a back on the fold.
                    Case "Circle", "Knife Pleats", "Handkerchief"
                        AppendBulletItemArrow("blue", udtStyleText.UStyle & ": Cut 2", sBodyText)
                    Case Else
                        AppendBulletItemArrow("blue", "Peplum Front: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Peplum Back: Cut 1 on fold", sBodyText)
                End Select
                ' The two belt flags are tested independently, so a style can list a front belt, a
                ' back belt, both or neither.
                If udtStyle.BeltedFront Then
                    AppendBulletItemArrow("blue", "Belt Front: Cut 2", sBodyText)
                End If
                If udtStyle.BeltedBack Then
                    AppendBulletItemArrow("blue", "Belt Back: Cut 1 on fold", sBodyText)
                End If

            ' Every other style reuses the Peplum bodice rules above, without the peplum or belt
            ' pieces. A change to those rules has to be made in both places, because neither copy
            ' calls the other.
            Case Else

                'Front
                Select Case udtStyle.FNeckline
                    Case 20, 33 'Strapless
                        AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                    Case 9, 10, 15, 18, 29, 40, 43, 45, 46, 50, 51, 56, 59 'Coat or Shirt Neck
                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 7 'Darts to Waist, One Side Seam, Tuck/Pleat
                                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                Exit Select
                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 6
                                        AppendBulletItemArrow("blue", "Front: Cut 1 on fold", sBodyText)
                                    Case Else
                                        AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)
                                        If udtStyle.Lining = 2 Then
                                            AppendBulletItemArrow("blue", "Lining Front: Cut 2", sBodyText)
                                        End If
                                End Select
                        End Select
                End Select

                Select Case udtStyle.FDarts
                    Case 8, 9, 12 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case 10 'Side Seam Slash
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case 13 'Three Panel
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select

                'Back
                Select Case udtStyle.BNeckline
                    Case 28 'Dresden Plate
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Knot: Cut 2", sBodyText)
                    Case 7, 14, 19, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 35, 37, 41, 42 'Sleeveless
                        AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                    Case Else
                        Select Case udtStyle.BClosure
                            Case 1, 2, 3, 4, 5 'Pull over, Frt/Back Zipper, Front Button, Back Button
                                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
                            Case Else
                                AppendBulletItemArrow("blue", "Back: Cut 1 on fold", sBodyText)
                                If udtStyle.Lining = 2 Then
                                    AppendBulletItemArrow("blue", "Lining Back: Cut 2", sBodyText)
                                End If
                        End Select
                End Select

                Select Case udtStyle.BDarts
                    Case 1, 2, 3 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case 4 'Three Panel
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

        End Select

        'Extra pieces
        Select Case udtStyleText.UStyle
            ' This Select runs for every style after the main one, so these pieces always come
            ' after the main pieces and before the list is closed.
            Case "Hoodie", "Hooded Wrap"
                AppendBulletItemArrow("blue", "Hood: Cut 2", sBodyText)
            Case "Cape"
                AppendBulletItemArrow("blue", "Slit Facing: Cut 2", sBodyText)
            ' Shrug lining is listed as optional text whatever the Lining code is.
            Case "Shrug"
                AppendBulletItemArrow("blue", "Lining Front: Cut 2, if desired", sBodyText)
                AppendBulletItemArrow("blue", "Lining Back: Cut 2, if desired", sBodyText)
        End Select

        'Bullet
        CreateBulletList(sBodyText)

        'Sleeves
        GetSleevesNumToCut(sBodyText)

        'Collars
        GetCollarsNumToCut(sBodyText)

        'Pockets
        GetPocketsNumToCut(sBodyText)

        'Hemlines
        GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Builds the jumpsuit top as one list. When ULength is not 0 it adds a separate pants list,
    ''' then the same sleeve, collar, pocket and hemline sections as the jacket routine.
    ''' </summary>
    Friend Sub GetPMBJumpsuitsNumToCut(ByRef sBodyText As String)

        SetBulletListCounter(sColSpan, sBodyText)

        'TOP --------------------
        Select Case udtStyleText.UStyle
            ' One Shoulder and Asian use fixed lists and skip the dart and midriff checks.
            Case "One Shoulder"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 1", sBodyText)
            Case "Asian"
                AppendBulletItemArrow("blue", "Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Upper Front: Cut 1", sBodyText)
                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)
            Case Else
                ' All other styles split both front and back into two pieces, then add side pieces
                ' from FDarts and BDarts using the same codes as the jacket bodice.
                AppendBulletItemArrow("blue", "Front: Cut 2", sBodyText)

                Select Case udtStyle.FDarts
                    Case 8, 9, 12 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                    Case 10 'Side Seam Slash
                        AppendBulletItemArrow("blue", "Side Panel: Cut 2", sBodyText)
                    Case 13 'Three Panel
                        AppendBulletItemArrow("blue", "Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Front: Cut 2", sBodyText)
                End Select

                AppendBulletItemArrow("blue", "Back: Cut 2", sBodyText)

                Select Case udtStyle.BDarts
                    Case 1, 2, 3 'Darts to Waist
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                    Case 4 'Three Panel
                        AppendBulletItemArrow("blue", "Back Center Panel: Cut 2", sBodyText)
                        AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
                End Select

                ' ULength 2 adds midriff pieces, and because 2 is not 0 the pants list is also
                ' produced below. Example: ULength 2, FDarts 8 and BDarts 0 give Front, Side
                ' Front, Back, Midriff Front and Midriff Back, followed by the pants list.
                If udtStyle.ULength = 2 Then
                    AppendBulletItemArrow("blue", "Midriff Front: Cut 2", sBodyText)
                    AppendBulletItemArrow("blue", "Midriff Back: Cut 2", sBodyText)
                End If
        End Select

        'Extra pieces
        Select Case udtStyleText.UStyle
            ' These names are checked separately from the top Select. For example, Strapless gets
            ' the default two-piece front and back plus Straps: Cut 4.
            Case "Sundress", "Strapped", "Strapless", "Overalls"
                AppendBulletItemArrow("blue", "Straps: Cut 4", sBodyText)
            Case "Halter"
                AppendBulletItemArrow("blue", "Ties: Cut 4", sBodyText)
        End Select

        'Bullet
        CreateBulletList(sBodyText)

        'JumpsuitPants
        If udtStyle.ULength <> 0 Then
            ' Called after CreateBulletList has closed the top list, so the SetBulletListCounter
            ' call inside starts a new list. With ULength 0 no pants pieces appear at all.
            GetPMBJumpsuitPantsNumToCut(sBodyText)
        End If

        'Sleeves
        GetSleevesNumToCut(sBodyText)

        'Collars
        GetCollarsNumToCut(sBodyText)

        'Pockets
        GetPocketsNumToCut(sBodyText)

        'Hemlines
        GetHemlinesNumToCut(sBodyText)

    End Sub

    ''' <summary>
    ''' Lists the jumpsuit pants as a self-contained list, opened and closed within this routine. It
    ''' reads only LStyle and PantGusset.
    ''' </summary>
    Friend Sub GetPMBJumpsuitPantsNumToCut(ByRef sBodyText As String)

        SetBulletListCounter(sColSpan, sBodyText)

        'Bottom --------------------
        Select Case udtStyleText.LStyle
            ' Princess pants add side front and side back pieces to the front and back; every
            ' other LStyle gets the front and back only.
            Case "Princess"
                AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Side Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Side Back: Cut 2", sBodyText)
            Case Else
                AppendBulletItemArrow("blue", "Pants Front: Cut 2", sBodyText)
                AppendBulletItemArrow("blue", "Pants Back: Cut 2", sBodyText)
        End Select

        'Gusset
        If udtStyle.PantGusset Then
            ' The crotch gusset is listed once, and only when PantGusset is set.
            AppendBulletItemArrow("blue", "Crotch Gusset: Cut 1", sBodyText)
        End If

        'Bullet
        CreateBulletList(sBodyText)

    End Sub

End Module
